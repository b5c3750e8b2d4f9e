' Form subclass that handles its own FormClosed event with an empty handler.
Partial Public Class PMS_Ambulance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised after the form has closed; the empty body adds no closing behavior.
    ''' </summary>
    Private Sub PMS_Ambulance_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub
End Class
