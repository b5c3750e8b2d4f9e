' Loads and saves the student upload settings (server, port, user name, password) kept in the
' DefaultSettingStudent table, and stores the AdminPage auto update flag. The load handler fills
' the text boxes through the shared adapter da and dataset ds. The save button writes the boxes
' back with a positional OLE DB command. The check box handler writes its state straight to
' AdminPage.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class DefaultSettingStudent

    Private Sub DefaultSettingStudent_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        SqlText = "SELECT top 1 [ServerName],[UploadPortNo],[UploadUserName],[UploadUserPassword] FROM [DefaultSettingStudent]"
        'if query does not return any data then .net may throw error so
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        ' Clearing first stops Fill from appending a second copy of the row when the form loads
        ' again.
        If ds.Tables("Default_Setting") IsNot Nothing Then ds.Tables("Default_Setting").Clear()
        da.Fill(ds, "Default_Setting")
        ' Only row 0 is read; with no rows the boxes keep their designer text.
        If ds.Tables("Default_Setting").Rows.Count > 0 Then
            With ds.Tables("Default_Setting").Rows(0)
                Me.TextBoxServerName.Text = .Item("ServerName")
                Me.TextBoxUploadPortNo.Text = .Item("UploadPortNo")
                Me.TextBoxUploadUserName.Text = .Item("UploadUserName")
                Me.TextBoxUploadUserPassword.Text = .Item("UploadUserPassword")
            End With
        End If

        ' coalesce turns a null flag into 0, so the check box still gets a value.
        CheckBoxAutoUpdateERPSoftware.Checked = GetSingleData("AdminPage", "AutoUpdateCheck", "select coalesce(AutoUpdateCheck,0) as AutoUpdateCheck from AdminPage")
        ' Only a user named SUPPORT, in any letter case, can change the flag.
        CheckBoxAutoUpdateERPSoftware.Enabled = IIf(UserName.ToUpper = "SUPPORT", True, False)


    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        Dim rowsaffected As Integer

        ' CommandText is replaced below, so the SqlText given here is not what runs.
        Dim Cmd As New OleDbCommand(SqlText, Conn)
        Dim SqlTextBox As String
        SqlTextBox = "UPDATE [DefaultSettingStudent] set " _
                     & "ServerName = ?," _
                     & "UploadPortNo = ?, " _
                     & "UploadUserName = ?, " _
                     & "UploadUserPassword = ?"

        Cmd.CommandType = CommandType.Text
        Cmd.CommandText = SqlTextBox
        ' OLE DB binds ? placeholders by position, not by name, so these four calls must follow
        ' the column order of both the UPDATE and the INSERT.
        Cmd.Parameters.AddWithValue("@ServerName", Me.TextBoxServerName.Text)
        Cmd.Parameters.AddWithValue("@UploadPortNo", Me.TextBoxUploadPortNo.Text)
        Cmd.Parameters.AddWithValue("@UploadUserName", Me.TextBoxUploadUserName.Text)
        Cmd.Parameters.AddWithValue("@UploadUserPassword", Me.TextBoxUploadUserPassword.Text)

        Conn.Open()
        Try
            rowsaffected = Cmd.ExecuteNonQuery()
            ' The UPDATE has no WHERE clause, so zero rows affected means the table is empty.
            If rowsaffected = 0 Then
                ' No settings row exists yet, so add one with the same four values in the same order.
                Cmd.CommandText = "INSERT INTO [DefaultSettingStudent] ([ServerName],[UploadPortNo],[UploadUserName],[UploadUserPassword]) VALUES (?, ?, ?, ?)"
                rowsaffected = Cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Closing here lets a later Conn.Open succeed, since opening an already open
            ' connection throws.
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' belnelor is passed as the message box caption.
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)


    End Sub

    Private Sub CheckBoxAutoUpdateERPSoftware_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxAutoUpdateERPSoftware.CheckedChanged
        ' Concatenating the Boolean gives 'True' or 'False' in the statement text.
        SqlText = "Update AdminPage set AutoUpdateCheck='" & CheckBoxAutoUpdateERPSoftware.Checked & "'"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("AutoUpdateCheck") IsNot Nothing Then ds.Tables("AutoUpdateCheck").Clear()
        da.Fill(ds, "AutoUpdateCheck")
    End Sub

End Class
