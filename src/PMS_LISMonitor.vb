''' <summary>
''' Full-screen view of the analyser traffic while LIS runs. The data import screen (or the main
''' window behind it) is hidden while the monitor is up; closing the monitor shows it again, and
''' Stop LIS also unticks the LIS box of the import screen.
''' </summary>
Public Class PMS_LISMonitor
    Dim MainForm As Form
    Dim DataImportForm As Form
    Dim LISCheckBox As CheckBox

    ''' <summary>
    ''' The monitor stays a top-level window, since the caller hides the main window after this.
    ''' </summary>
    Public Sub ShowMonitor(ByVal MainWindow As Form, ByVal ImportForm As Form, ByVal LIS As CheckBox)
        MainForm = MainWindow
        DataImportForm = ImportForm
        LISCheckBox = LIS
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ButtonStopLIS_Click(sender As Object, e As EventArgs) Handles ButtonStopLIS.Click
        If LISCheckBox IsNot Nothing Then LISCheckBox.Checked = False
        Close()
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

    Private Sub PMS_LISMonitor_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If MainForm IsNot Nothing Then MainForm.Show()
        If DataImportForm IsNot Nothing Then DataImportForm.Show()
    End Sub
End Class
