' Moves one set of SCM defaults (server, upload port and credentials, three department names)
' between this form and the DefaultSettingSCM table over a shared OleDb connection and adapter.
' Load fills the text boxes from the first row and the check box from the AdminPage flag. Save
' writes the boxes back and renames the parent window's department menu items, and toggling the
' check box writes the flag at once.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio


Public Class DefaultSettingSCM
    Private Sub DefaultSettingSCM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized
        SqlText = "SELECT top 1 [ServerName],[UploadPortNo],[UploadUserName],[UploadUserPassword],[Dept1Name],[Dept2Name],[Dept3Name] FROM [DefaultSettingSCM]"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        ' Fill appends to an existing table, so the cached table is emptied first or a reopened
        ' form would stack copies.
        If ds.Tables("Default_Setting") IsNot Nothing Then ds.Tables("Default_Setting").Clear()
        da.Fill(ds, "Default_Setting")
        ' An empty DefaultSettingSCM leaves the boxes blank; a NULL column reads as an empty
        ' string.
        If ds.Tables("Default_Setting").Rows.Count > 0 Then
            Dim dtrow As DataRow = ds.Tables("Default_Setting").Rows(0)
            TextBoxServerName.Text = dtrow("ServerName").ToString()
            TextBoxUploadPortNo.Text = dtrow("UploadPortNo").ToString()
            TextBoxUploadUserName.Text = dtrow("UploadUserName").ToString()
            TextBoxUploadUserPassword.Text = dtrow("UploadUserPassword").ToString()
            TextBoxDept1Name.Text = dtrow("Dept1Name").ToString()
            TextBoxDept2Name.Text = dtrow("Dept2Name").ToString()
            TextBoxDept3Name.Text = dtrow("Dept3Name").ToString()
            dtrow = Nothing
        End If

        ' Setting Checked raises CheckedChanged when the value differs from the box's current
        ' state, so a stored true is written back during load.
        CheckBoxAutoUpdateERPSoftware.Checked = GetSingleData("AdminPage", "AutoUpdateCheck", "select coalesce(AutoUpdateCheck,0) as AutoUpdateCheck from AdminPage")
        ' ToUpper makes the check case-insensitive; any other user sees the box greyed out.
        CheckBoxAutoUpdateERPSoftware.Enabled = IIf(UserName.ToUpper() = "SUPPORT", True, False)

    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' The SqlText passed here is replaced by CommandText below, so only the UPDATE runs.
        Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
        ' With no WHERE clause every row receives these values, while Load reads only the first.
        Dim sql As String = "UPDATE [DefaultSettingSCM] set ServerName = ?,UploadPortNo = ?, UploadUserName = ?, UploadUserPassword = ?,Dept1Name=?,Dept2Name=?,Dept3Name=?"
        cmd.CommandType = CommandType.Text
        cmd.CommandText = sql
        ' OleDb binds ? markers by position, not name, so these adds must keep the column order of
        ' the UPDATE.
        cmd.Parameters.AddWithValue("@ServerName", TextBoxServerName.Text)
        cmd.Parameters.AddWithValue("@UploadPortNo", TextBoxUploadPortNo.Text)
        cmd.Parameters.AddWithValue("@UploadUserName", TextBoxUploadUserName.Text)
        cmd.Parameters.AddWithValue("@UploadUserPassword", TextBoxUploadUserPassword.Text)
        cmd.Parameters.AddWithValue("@Dept1Name", TextBoxDept1Name.Text)
        cmd.Parameters.AddWithValue("@Dept2Name", TextBoxDept2Name.Text)
        cmd.Parameters.AddWithValue("@Dept3Name", TextBoxDept3Name.Text)
        Dim i As Integer
        Conn.Open()
        Try
            i = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Closing before leaving keeps the shared connection closed for the next Open.
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' The cast fails unless the form's MDI parent is Main.
        Dim parentForm As Main = CType(MdiParent, Main)
        parentForm.MenuItemSCMDepartment1.Text = TextBoxDept1Name.Text
        parentForm.MenuItemSCMDepartment2.Text = TextBoxDept2Name.Text
        parentForm.MenuItemSCMDepartment3.Text = TextBoxDept3Name.Text

    End Sub

    Private Sub CheckBoxAutoUpdateERPSoftware_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoUpdateERPSoftware.CheckedChanged
        ' CStr of a Boolean gives "True" or "False", stored as text.
        SqlText = "Update AdminPage set AutoUpdateCheck='" + CStr(CheckBoxAutoUpdateERPSoftware.Checked) + "'"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("AutoUpdateCheck") IsNot Nothing Then ds.Tables("AutoUpdateCheck").Clear()
        ' Fill executes the command text, so the UPDATE runs here.
        da.Fill(ds, "AutoUpdateCheck")
    End Sub
End Class
