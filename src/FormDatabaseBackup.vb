Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Backs the database up to the file named in TextBoxBackupFile. The main window (MDIForm) is
''' hidden while this screen is open and shown again when it closes.
''' </summary>
Public Class FormDatabaseBackup
    ''' <summary>
    ''' Set by whoever opens this screen; if it is left Nothing, closing the screen brings no other
    ''' window back.
    ''' </summary>
    Public MDIForm As Form

    Private Sub FormDatabaseBackup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Proposes a file in My Documents stamped to the minute, for example
        ' AlnoLia_yyyyMMdd_1405.bak when opened at 14:05. Two backups taken within the same minute
        ' are offered the same name.
        TextBoxBackupFile.Text = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "AlnoLia_" & Now.ToString("yyyyMMdd_HHmm") & ".bak")
    End Sub

    Private Sub ButtonBrowse_Click(sender As Object, e As EventArgs) Handles ButtonBrowse.Click
        Dim SaveDialog As New SaveFileDialog
        SaveDialog.FileName = TextBoxBackupFile.Text
        SaveDialog.Filter = "Backup (*.bak)|*.bak|All files (*.*)|*.*"
        ' Cancelling the dialog keeps the path already in the box.
        If SaveDialog.ShowDialog() = DialogResult.OK Then TextBoxBackupFile.Text = SaveDialog.FileName
    End Sub

    Private Sub ButtonBackup_Click(sender As Object, e As EventArgs) Handles ButtonBackup.Click
        ' Only blank or whitespace input is refused; any other text goes to the server trimmed,
        ' without further checks.
        If TextBoxBackupFile.Text.Trim = "" Then
            MessageBox.Show("Provide backup file", belnelor)
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        ' The path is bound to the ? marker, so its text never becomes part of the SQL. BACKUP
        ' DATABASE writes the file on the database server, so the path must be valid there.
        SqlText = "BACKUP DATABASE AlnoLia TO DISK=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@Disk", TextBoxBackupFile.Text.Trim)
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' The shared connection and the cursor are reset before the error shows, and the
            ' success message is skipped.
            Conn.Close()
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        Conn.Close()
        Cursor = Cursors.Default
        MessageBox.Show("Backup completed.", belnelor)
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

    Private Sub FormDatabaseBackup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If MDIForm IsNot Nothing Then MDIForm.Show()
    End Sub
End Class
