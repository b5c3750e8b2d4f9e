Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class FormUsers
    Inherits System.Windows.Forms.Form

    ''' <summary>Saves the settings over an existing user; a blank password keeps the stored one.</summary>
    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        ' The update only goes ahead when the trimmed name is not blank and NoRecordExists returns
        ' False for it. The same guard opens SaveSignature.
        If Trim(txtUserName.Text) = "" OrElse NoRecordExists("DBUSERS", "USER_NAME", Trim(txtUserName.Text), "", "") Then
            MessageBox.Show("Select user to update", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' When both password boxes are blank, the stored password is read back into both of them.
        ' btnSave_Click then sends the same password again, and NotValidData sees two matching
        ' values. If only one box is blank, the two go through as typed and NotValidData rejects
        ' the mismatch.
        If txtPassword.Text = "" And txtConfirmPassword.Text = "" Then
            txtPassword.Text = GetSingleData("DBUSERS", "USER_PASSWORD", "select USER_PASSWORD from DBUSERS where USER_NAME=?", Trim(txtUserName.Text))
            txtConfirmPassword.Text = txtPassword.Text
        End If
        ' The save handler is reused here. Because the user exists, it picks the update procedure
        ' rather than the insert one.
        btnSave_Click(sender, e)
    End Sub

    Private Sub ButtonAdmin_Click(sender As Object, e As EventArgs) Handles ButtonAdmin.Click
        ' This text must match one of the three role strings exactly, because the load query keeps
        ' only those types. A user saved under any other spelling is stored but never listed or
        ' counted.
        cboUserType.Text = "Administrator"
    End Sub

    Private Sub ButtonAdvanceUser_Click(sender As Object, e As EventArgs) Handles ButtonAdvanceUser.Click
        cboUserType.Text = "Advance User"
    End Sub

    Private Sub ButtonNormalUser_Click(sender As Object, e As EventArgs) Handles ButtonNormalUser.Click
        cboUserType.Text = "Normal User"
    End Sub

    Private Sub ButtonClearAll_Click(sender As Object, e As EventArgs) Handles ButtonClearAll.Click
        ' Only the form is cleared; nothing is written to the database until a save.
        For Each Box As TextBox In {txtUserName, txtPassword, txtConfirmPassword, TextBoxMaxDiscountPercent, TextBoxUSER_NOTE, TextBoxUSER_COMPUTER_ACCESS}
            Box.Text = ""
        Next
        cboUserType.Text = ""
        ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Text = ""
        CheckBoxUSER_SYSTEM_ENTRY_STATUS.Checked = False
        CheckBoxCreditSale.Checked = False
        PictureBoxSignature.Image = Nothing
        ' Every row is unchecked, including rows hidden for the current area.
        For Each row As DataGridViewRow In DataGridViewModuleAccess.Rows
            row.Cells("ModuleAccess").Value = False
        Next
        For Each row As DataGridViewRow In DataGridViewReportAccess.Rows
            row.Cells("ReportAccess").Value = False
        Next
        txtUserName.Focus()
    End Sub

    ''' <summary>Stores the signature picture (or none) on the user's row.</summary>
    Private Sub SaveSignature(ByVal Signature As Image)
        If Trim(txtUserName.Text) = "" OrElse NoRecordExists("DBUSERS", "USER_NAME", Trim(txtUserName.Text), "", "") Then
            MessageBox.Show("Select user first", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The picture box is set first, then the column is written. Passing Nothing clears both.
        PictureBoxSignature.Image = Signature
        cmd = New OleDbCommand("Update DBUSERS set USER_SIGN=? where USER_NAME=?", Conn)
        ' When ConvertImagetoBytes gives Nothing, the two-argument If sends DBNull instead, so
        ' USER_SIGN is stored as NULL. The parameters are positional, so their order must match
        ' the two ? marks.
        cmd.Parameters.Add("@USER_SIGN", OleDbType.LongVarBinary).Value = If(ConvertImagetoBytes(Signature), CObj(DBNull.Value))
        cmd.Parameters.AddWithValue("@USER_NAME", Trim(txtUserName.Text))
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
    End Sub

    Private Sub ButtonAddUpdateSignature_Click(sender As Object, e As EventArgs) Handles ButtonAddUpdateSignature.Click
        Using fldlg As New OpenFileDialog
            fldlg.CheckFileExists = True
            fldlg.Filter = "Image Files (*)|*.bmp;*.gif;*.jpg;*.jpeg;*.png"
            If fldlg.ShowDialog() = Windows.Forms.DialogResult.OK Then SaveSignature(Image.FromFile(fldlg.FileName))
        End Using
    End Sub

    Private Sub ButtonDeleteSignature_Click(sender As Object, e As EventArgs) Handles ButtonDeleteSignature.Click
        ' Nothing reaches the If in SaveSignature and becomes DBNull.
        SaveSignature(Nothing)
    End Sub

    ''' <summary>The access date and the schedule count only while system entry is allowed.</summary>
    Private Sub CheckBoxUSER_SYSTEM_ENTRY_STATUS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxUSER_SYSTEM_ENTRY_STATUS.CheckedChanged
        ' The schedule pickers sit in the group box, so disabling the box also disables them,
        ' whatever their own Enabled values are.
        DateTimePickerUSER_SYSTEM_ENTRY_TILL.Enabled = CheckBoxUSER_SYSTEM_ENTRY_STATUS.Checked
        GroupBoxUserShedule.Enabled = CheckBoxUSER_SYSTEM_ENTRY_STATUS.Checked
    End Sub

    ''' <summary>The number of schedules picked opens that many from/to windows.</summary>
    Private Sub ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.SelectedIndexChanged
        ' Val reads only a leading number, so blank or non-numeric text gives 0 and disables all
        ' six pickers. For example, "2" enables the first two pairs, and any value of 3 or more
        ' enables all three.
        Dim Schedules As Integer = Val(ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Text)
        DateTimePickerUSER_SYSTEM_ENTRY_FROM_1.Enabled = Schedules >= 1
        DateTimePickerUSER_SYSTEM_ENTRY_TO_1.Enabled = Schedules >= 1
        DateTimePickerUSER_SYSTEM_ENTRY_FROM_2.Enabled = Schedules >= 2
        DateTimePickerUSER_SYSTEM_ENTRY_TO_2.Enabled = Schedules >= 2
        DateTimePickerUSER_SYSTEM_ENTRY_FROM_3.Enabled = Schedules >= 3
        DateTimePickerUSER_SYSTEM_ENTRY_TO_3.Enabled = Schedules >= 3
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick, DataGridView1.RowHeaderMouseDoubleClick
        ' An empty grid and the new-row placeholder are skipped, because LoadDataFromGrid reads
        ' CurrentRow.
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.IsNewRow Then Exit Sub
        LoadDataFromGrid()
    End Sub

    Private Sub txtUserName_TextChanged(sender As Object, e As EventArgs) Handles txtUserName.TextChanged
        ' This lookup runs on every change of the text, including when LoadDataFromGrid or
        ' ButtonClearAll sets it, so the label follows the loaded user.
        LabelMemberName.Text = GetSingleData("Members", "MemberName", "select MemberName from Members where LoginName=?", Trim(txtUserName.Text))
    End Sub
End Class
