''' <summary>
''' Opens in place of the main window (MDIForm), which is hidden meanwhile and shown again when this
''' window closes.
''' </summary>
Public Class PatientServiceQueueStatus
    Public MDIForm As Form

    Private Sub PatientServiceQueueStatus_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If MDIForm IsNot Nothing Then MDIForm.Show()
    End Sub
End Class
