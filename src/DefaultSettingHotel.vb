' Edits the hotel server and upload settings stored in the DefaultSettingHotel table and the
' auto-update flag stored in AdminPage. Loading fills the text boxes and the check box, ButtonSave
' writes the text boxes back, and ticking the box updates AdminPage at once. Every query goes
' through the shared SqlText, da, ds and Conn of RegisterMicrosoftVisualStudio.
Imports System.Data.OleDb
Imports System
Imports System.Windows.Forms
Imports ClassLibraryMicrosoftVisualStudio

Public Class DefaultSettingHotel
    Private Sub DefaultSettingHotel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ' TOP 1 means only the first row is ever shown, however many rows the table holds.
        RegisterMicrosoftVisualStudio.SqlText = "SELECT top 1 [ServerName],[UploadPortNo],[UploadUserName],[UploadUserPassword] FROM [DefaultSettingHotel]"
        RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)

        ' The shared dataset keeps this table between loads, so clearing it first stops old rows
        ' from piling up ahead of the fresh Rows(0).
        If Not RegisterMicrosoftVisualStudio.ds.Tables("Default_Setting") Is Nothing Then
            RegisterMicrosoftVisualStudio.ds.Tables("Default_Setting").Clear()
        End If

        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "Default_Setting")

        ' An empty DefaultSettingHotel leaves the boxes blank; a NULL column reads as an empty
        ' string.
        If RegisterMicrosoftVisualStudio.ds.Tables("Default_Setting").Rows.Count > 0 Then
            With RegisterMicrosoftVisualStudio.ds.Tables("Default_Setting").Rows(0)
                TextBoxServerName.Text = .Item("ServerName").ToString()
                TextBoxUploadPortNo.Text = .Item("UploadPortNo").ToString()
                TextBoxUploadUserName.Text = .Item("UploadUserName").ToString()
                TextBoxUploadUserPassword.Text = .Item("UploadUserPassword").ToString()
            End With
        End If

        ' coalesce turns a NULL flag into 0, which leaves the box unchecked; if this changes
        ' Checked, CheckedChanged fires and writes the value straight back.
        CheckBoxAutoUpdateERPSoftware.Checked = RegisterMicrosoftVisualStudio.GetSingleData("AdminPage", "AutoUpdateCheck", "select coalesce(AutoUpdateCheck,0) as AutoUpdateCheck from AdminPage")
        ' The compare is case-insensitive, so "support" or "Support" can also change the box.
        CheckBoxAutoUpdateERPSoftware.Enabled = IIf(RegisterMicrosoftVisualStudio.UserName.ToUpper = "SUPPORT", True, False)
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSave.Click
        ' The SQL given here is replaced below; the constructor is used mainly to attach Conn.
        Dim cmd As OleDbCommand = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        Dim str, msg As String
        Dim i As Integer

        ' With no WHERE clause, every row gets these values; OleDb binds each ? by the order
        ' parameters are added, not by their names.
        str = "UPDATE [DefaultSettingHotel] set " & _
                "ServerName = ?," & _
                "UploadPortNo = ?, " & _
                "UploadUserName = ?, " & _
                "UploadUserPassword = ?"

        cmd.CommandType = CommandType.Text
        cmd.CommandText = str
        cmd.Parameters.AddWithValue("@ServerName", TextBoxServerName.Text)
        cmd.Parameters.AddWithValue("@UploadPortNo", TextBoxUploadPortNo.Text)
        cmd.Parameters.AddWithValue("@UploadUserName", TextBoxUploadUserName.Text)
        cmd.Parameters.AddWithValue("@UploadUserPassword", TextBoxUploadUserPassword.Text)

        ' ExecuteNonQuery needs an open connection, unlike Fill, which opens and closes it itself.
        RegisterMicrosoftVisualStudio.Conn.Open()

        Try
            i = cmd.ExecuteNonQuery
        Catch ex As Exception
            msg = ex.Message
            MessageBox.Show(msg)
            ' Closing before Exit Sub leaves the shared connection closed for the next caller.
            RegisterMicrosoftVisualStudio.Conn.Close()
            Exit Sub
        End Try

        RegisterMicrosoftVisualStudio.Conn.Close()

        MessageBox.Show("Record saved properly.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

    End Sub

    Private Sub CheckBoxAutoUpdateERPSoftware_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoUpdateERPSoftware.CheckedChanged
        ' The Boolean becomes the text True or False inside quotes; Fill runs the UPDATE, which
        ' returns no rows.
        RegisterMicrosoftVisualStudio.SqlText = "Update AdminPage set AutoUpdateCheck='" & CheckBoxAutoUpdateERPSoftware.Checked & "'"
        RegisterMicrosoftVisualStudio.da.SelectCommand = New OleDb.OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)

        If Not RegisterMicrosoftVisualStudio.ds.Tables("AutoUpdateCheck") Is Nothing Then
            RegisterMicrosoftVisualStudio.ds.Tables("AutoUpdateCheck").Clear()
        End If
        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "AutoUpdateCheck")
    End Sub
End Class
