Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Public Class FormUsers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This works like ShowAlnoLiaModules, but each area is tested in its own If, and it has no
    ''' general rows. An area name that matches none of the tests leaves every report row hidden.
    ''' Each listed area also shows the "Other Management" reports.
    ''' </summary>
    Private Sub ShowAlnoLiaReports(ByVal AlnoLiaModule As String)

        SqlText = "Select ReportForModule, ReportName from AlnoLiaReports"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd

        If ds.Tables("AlnoLiaReports") IsNot Nothing Then
            ds.Tables("AlnoLiaReports").Clear()
        End If
        da.Fill(ds, "AlnoLiaReports")

        If ds.Tables("AlnoLiaReports").Rows.Count > 0 Then
            DataGridViewReportAccess.Rows.Clear()
            With ds.Tables("AlnoLiaReports")
                Dim X As Integer = 0
                For i = 0 To .Rows.Count - 1
                    DataGridViewReportAccess.Rows.Add()
                    DataGridViewReportAccess.Item("ReportForModule", X).Value = .Rows(i).Item("ReportForModule")
                    DataGridViewReportAccess.Item("ReportName", X).Value = .Rows(i).Item("ReportName")

                    ' Each row starts hidden, and only a matching area test below makes it
                    ' visible.
                    DataGridViewReportAccess.Rows(X).Visible = False

                    If AlnoLiaModule = "Patient Management" Then
                        If .Rows(i).Item("ReportForModule") = "Patient Management" Or .Rows(i).Item("ReportForModule") = "Other Management" Then
                            DataGridViewReportAccess.Rows(X).Visible = True
                        End If
                    End If

                    If AlnoLiaModule = "Office Management" Then
                        If .Rows(i).Item("ReportForModule") = "Office Management" Or .Rows(i).Item("ReportForModule") = "Other Management" Then
                            DataGridViewReportAccess.Rows(X).Visible = True
                        End If
                    End If


                    If AlnoLiaModule = "Inventory Management" Then
                        If .Rows(i).Item("ReportForModule") = "Inventory Management" Or .Rows(i).Item("ReportForModule") = "Other Management" Then
                            DataGridViewReportAccess.Rows(X).Visible = True
                        End If
                    End If

                    If AlnoLiaModule = "Accounts Management" Then
                        If .Rows(i).Item("ReportForModule") = "Accounts Management" Or .Rows(i).Item("ReportForModule") = "Other Management" Then
                            DataGridViewReportAccess.Rows(X).Visible = True
                        End If
                    End If

                    If AlnoLiaModule = "Student Management" Then
                        ' The Student area is the only one that shows a second category of its
                        ' own, "Student Billing".
                        If .Rows(i).Item("ReportForModule") = "Student Management" Or .Rows(i).Item("ReportForModule") = "Student Billing" Or .Rows(i).Item("ReportForModule") = "Other Management" Then
                            DataGridViewReportAccess.Rows(X).Visible = True
                        End If
                    End If


                    If AlnoLiaModule = "Hotel Management" Then
                        If .Rows(i).Item("ReportForModule") = "Hotel Management" Or .Rows(i).Item("ReportForModule") = "Other Management" Then
                            DataGridViewReportAccess.Rows(X).Visible = True
                        End If
                    End If

                    If AlnoLiaModule = "Airline Management" Then
                        If .Rows(i).Item("ReportForModule") = "Airline Management" Or .Rows(i).Item("ReportForModule") = "Other Management" Then
                            DataGridViewReportAccess.Rows(X).Visible = True
                        End If
                    End If

                    If AlnoLiaModule = "SCM" Then
                        If .Rows(i).Item("ReportForModule") = "SCM" Or .Rows(i).Item("ReportForModule") = "Other Management" Then
                            DataGridViewReportAccess.Rows(X).Visible = True
                        End If
                    End If

                    ' X is the index of the grid row just added. It stays equal to i because the
                    ' grid was cleared before the loop.
                    X = X + 1

                Next
            End With
        End If

    End Sub


    ''' <summary>
    ''' This inserts a new user or updates an existing one, and ButtonUpdate_Click calls it too. On
    ''' success the user grid is reloaded and the form's controls are refilled from it.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' This local cmd hides the form-level one. It is built with the current SqlText, but its
        ' CommandText is replaced before it runs.
        Dim cmd As OleDbCommand
        Dim mSqlText As String
        Dim ModuleAccess As String = ""
        Dim ReportAccess As String = ""
        Dim R As Integer
        cmd = New OleDbCommand(SqlText, Conn)

        ' This runs before validation, so the checks below see any text it changes.
        SingleQuoteReplace(Me)

        ' NotValidData shows its own message and sets focus, so the handler only needs to stop.
        If NotValidData() = True Then Exit Sub

        ' The loop walks all rows, hidden ones included, so a checked item hidden for this area is
        ' still saved. Checked items "A" and "B" build "#A#B", which Mid later cuts to "A#B".
        For i = 0 To DataGridViewModuleAccess.Rows.Count - 1
            ' An unchecked cell may hold Nothing, which converts to False here.
            If DataGridViewModuleAccess.Item("ModuleAccess", i).Value Then
                ModuleAccess = ModuleAccess & "#" & DataGridViewModuleAccess.Item("ItemName", i).Value
            End If
        Next

        For i = 0 To DataGridViewReportAccess.Rows.Count - 1
            If DataGridViewReportAccess.Item("ReportAccess", i).Value Then
                ReportAccess = ReportAccess & "#" & DataGridViewReportAccess.Item("ReportName", i).Value
            End If
        Next

        ' The untrimmed name is tested here, while ButtonUpdate_Click and SaveSignature test the
        ' trimmed one.
        If NoRecordExists("DBUSERS", "USER_NAME", txtUserName.Text, "", "") = True Then

            ' Both procedures take the same 19 arguments in the same order.
            mSqlText = "exec insertdbusers ?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?"

        Else

            mSqlText = "exec updatedbusers ?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?"

        End If

        ' OleDb binds these by position, so the "?" names do not matter. The order of the 19 Add
        ' calls must match the procedure's argument order.
        With cmd
            .CommandType = CommandType.Text
            .CommandText = mSqlText
            .Parameters.AddWithValue("?", txtUserName.Text)
            .Parameters.AddWithValue("?", cboUserType.Text)
            .Parameters.AddWithValue("?", txtPassword.Text)
            .Parameters.AddWithValue("?", Val(TextBoxMaxDiscountPercent.Text))
            ' This value comes from UserName, not from any control on this form.
            .Parameters.AddWithValue("?", CStr(UserName))
            ' Mid from position 2 drops the leading '#'. When nothing is checked, Mid("", 2) gives
            ' an empty string.
            .Parameters.AddWithValue("?", Mid(ModuleAccess, 2))
            .Parameters.AddWithValue("?", Mid(ReportAccess, 2))
            ' Booleans are sent as the text "True" or "False", and the schedule count is sent as
            ' text too. A blank count becomes "0".
            .Parameters.AddWithValue("?", CStr(CheckBoxUSER_SYSTEM_ENTRY_STATUS.Checked))
            .Parameters.AddWithValue("?", CStr(DateTimePickerUSER_SYSTEM_ENTRY_TILL.Value.Date))
            .Parameters.AddWithValue("?", CStr(Val(ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Text)))
            ' Only the time of day is kept, as short time text. LoadDataFromGrid later puts each
            ' stored time on today's date.
            .Parameters.AddWithValue("?", DateTimePickerUSER_SYSTEM_ENTRY_FROM_1.Value.ToShortTimeString)
            .Parameters.AddWithValue("?", DateTimePickerUSER_SYSTEM_ENTRY_TO_1.Value.ToShortTimeString)
            .Parameters.AddWithValue("?", DateTimePickerUSER_SYSTEM_ENTRY_FROM_2.Value.ToShortTimeString)
            .Parameters.AddWithValue("?", DateTimePickerUSER_SYSTEM_ENTRY_TO_2.Value.ToShortTimeString)
            .Parameters.AddWithValue("?", DateTimePickerUSER_SYSTEM_ENTRY_FROM_3.Value.ToShortTimeString)
            .Parameters.AddWithValue("?", DateTimePickerUSER_SYSTEM_ENTRY_TO_3.Value.ToShortTimeString)
            .Parameters.AddWithValue("?", TextBoxUSER_NOTE.Text)
            .Parameters.AddWithValue("?", TextBoxUSER_COMPUTER_ACCESS.Text)
            .Parameters.AddWithValue("?", CStr(CheckBoxCreditSale.Checked))
        End With

        Conn.Open()
        ' Any failure shows the exception message and then the duplicate-name message, whatever
        ' the cause. Conn is closed before leaving, so the connection is not left open.
        Try
            R = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            MessageBox.Show("User name already exists")
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        ' The form-level SqlText is reset to the same filter that the form's Load handler uses. A
        ' saved user whose type is outside the three roles does not reappear.
        SqlText = "SELECT USER_NAME, USER_TYPE, USER_DISCOUNT_PERCENT,USER_MODULE_ACCESS,USER_REPORT_ACCESS, USER_SIGN, USER_SYSTEM_ENTRY_STATUS,USER_SYSTEM_ENTRY_TILL, USER_SYSTEM_ENTRY_SCHEDULE_NO, USER_SYSTEM_ENTRY_FROM_1, USER_SYSTEM_ENTRY_TO_1, USER_SYSTEM_ENTRY_FROM_2, USER_SYSTEM_ENTRY_TO_2, USER_SYSTEM_ENTRY_FROM_3, USER_SYSTEM_ENTRY_TO_3, USER_NOTE, USER_COMPUTER_ACCESS, CreditSale FROM DBUSERS where user_name<>'admin' and USER_TYPE in ('Administrator','Advance User','Normal User')"

        Dim UserSelectCommand As New OleDbCommand(SqlText, Conn)
        ' Reloading also clears both password boxes and refills the controls from the grid's
        ' current row.
        LoadDataP(UserSelectCommand)
        MessageBox.Show("Record saved properly.", belnelor)


    End Sub

    ''' <summary>
    ''' This overload wraps the text in a command on the shared Conn.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        LoadDataP(New OleDbCommand(SqlText, Conn))
    End Sub

    Private Sub LoadDataP(ByVal SelectCommand As OleDbCommand)

        Dim Admin As Integer = 0
        Dim NormalUser As Integer = 0
        Dim AdvanceUser As Integer = 0
        Dim TotalUser As Integer = 0
        ' The form-level cmd, da and ds are shared with the module and report loaders. Each loader
        ' fills only its own named table.
        cmd = SelectCommand
        da.SelectCommand = cmd

        If ds.Tables("DBUsers") IsNot Nothing Then
            ds.Tables("DBUsers").Clear()
        End If
        da.Fill(ds, "DBUsers")


        ' DataGridView1 is always cleared, unlike the access grids. An empty result leaves it
        ' empty, with all counts at zero.
        DataGridView1.Rows.Clear()
        With ds.Tables("DBUsers")
            Dim X As Integer = 0
            For i = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                DataGridView1.Item("USER_NAME", X).Value = .Rows(i).Item("USER_NAME")
                DataGridView1.Item("USER_TYPE", X).Value = .Rows(i).Item("USER_TYPE")

                ' Every row adds to the total. With the three-role filter both callers use, the
                ' total equals the sum of the three counts.
                TotalUser = TotalUser + 1

                If .Rows(i).Item("USER_TYPE") = "Administrator" Then
                    Admin = Admin + 1
                End If

                If .Rows(i).Item("USER_TYPE") = "Normal User" Then
                    NormalUser = NormalUser + 1
                End If

                If .Rows(i).Item("USER_TYPE") = "Advance User" Then
                    AdvanceUser = AdvanceUser + 1
                End If

                DataGridView1.Item("USER_DISCOUNT_PERCENT", X).Value = .Rows(i).Item("USER_DISCOUNT_PERCENT")
                DataGridView1.Item("USER_MODULE_ACCESS", X).Value = .Rows(i).Item("USER_MODULE_ACCESS")
                DataGridView1.Item("USER_REPORT_ACCESS", X).Value = .Rows(i).Item("USER_REPORT_ACCESS")

                DataGridView1.Item("USER_SIGN", X).Value = .Rows(i).Item("USER_SIGN")

                DataGridView1.Item("USER_SYSTEM_ENTRY_STATUS", X).Value = .Rows(i).Item("USER_SYSTEM_ENTRY_STATUS")
                DataGridView1.Item("USER_SYSTEM_ENTRY_TILL", X).Value = .Rows(i).Item("USER_SYSTEM_ENTRY_TILL")

                DataGridView1.Item("USER_SYSTEM_ENTRY_SCHEDULE_NO", X).Value = .Rows(i).Item("USER_SYSTEM_ENTRY_SCHEDULE_NO")
                DataGridView1.Item("USER_SYSTEM_ENTRY_FROM_1", X).Value = .Rows(i).Item("USER_SYSTEM_ENTRY_FROM_1")
                DataGridView1.Item("USER_SYSTEM_ENTRY_TO_1", X).Value = .Rows(i).Item("USER_SYSTEM_ENTRY_TO_1")
                DataGridView1.Item("USER_SYSTEM_ENTRY_FROM_2", X).Value = .Rows(i).Item("USER_SYSTEM_ENTRY_FROM_2")
                DataGridView1.Item("USER_SYSTEM_ENTRY_TO_2", X).Value = .Rows(i).Item("USER_SYSTEM_ENTRY_TO_2")
                DataGridView1.Item("USER_SYSTEM_ENTRY_FROM_3", X).Value = .Rows(i).Item("USER_SYSTEM_ENTRY_FROM_3")
                DataGridView1.Item("USER_SYSTEM_ENTRY_TO_3", X).Value = .Rows(i).Item("USER_SYSTEM_ENTRY_TO_3")

                DataGridView1.Item("USER_NOTE", X).Value = .Rows(i).Item("USER_NOTE")

                ' Null values are replaced here, so LoadDataFromGrid's CBool on CreditSale always
                ' receives a Boolean.
                DataGridView1.Item("USER_COMPUTER_ACCESS", X).Value = IIf(IsDBNull(.Rows(i).Item("USER_COMPUTER_ACCESS")) = True, "", .Rows(i).Item("USER_COMPUTER_ACCESS"))

                DataGridView1.Item("CreditSale", X).Value = IIf(IsDBNull(.Rows(i).Item("CreditSale")) = True, False, .Rows(i).Item("CreditSale"))

                X = X + 1

            Next
        End With

        ' Passwords are never loaded into the form, so the boxes are blank after every load.
        txtPassword.Text = ""
        txtConfirmPassword.Text = ""

        LabelNumberofAdmin.Text = Admin
        LabelNumberofNormalUser.Text = NormalUser
        LabelNumberofAdvanaceUser.Text = AdvanceUser

        LabelTotalUser.Text = TotalUser
        ' With no rows, the controls keep their previous values.
        If ds.Tables("DBUsers").Rows.Count > 0 Then
            LoadDataFromGrid()
        End If


    End Sub

    Private Sub SecuritySetup(ByVal btn As Button)
        ' The button is enabled only when UserType is exactly "Administrator".
        btn.Enabled = (UserType = "Administrator")
    End Sub

    ''' <summary>
    ''' This returns True when the data is invalid. Checks run in order, and only the first failure
    ''' is reported. Two blank passwords count as matching.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(txtUserName.Text) = "" Then
            MessageBox.Show("Provide user name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtUserName.Focus()
        ElseIf Trim(cboUserType.Text) = "" Then
            MessageBox.Show("Select user type", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboUserType.Focus()
        ElseIf txtPassword.Text <> txtConfirmPassword.Text Then
            MessageBox.Show("Password and confirm password do not match", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtConfirmPassword.Focus()
        Else
            Return False
        End If
        Return True
    End Function

    Private Sub LoadDataFromGrid()
        ' With no current row, row 0 is used, so the caller must make sure the grid has at least
        ' one row.
        Dim r As Integer = If(DataGridView1.CurrentRow Is Nothing, 0, DataGridView1.CurrentRow.Index)
        With DataGridView1
            ' Appending "" turns a Nothing or DBNull cell into an empty string.
            txtUserName.Text = .Item("USER_NAME", r).Value & ""
            cboUserType.Text = .Item("USER_TYPE", r).Value & ""
            TextBoxMaxDiscountPercent.Text = .Item("USER_DISCOUNT_PERCENT", r).Value & ""
            ' Wrapping the stored list in '#' makes Contains match whole item names only. Stored
            ' "A#B" becomes "#A#B#", so item "A" matches "#A#", but item "AB" looks for "#AB#" and
            ' is not matched.
            Dim ModuleAccess As String = "#" & .Item("USER_MODULE_ACCESS", r).Value & "#"
            For i = 0 To DataGridViewModuleAccess.Rows.Count - 1
                DataGridViewModuleAccess.Item("ModuleAccess", i).Value = ModuleAccess.Contains("#" & DataGridViewModuleAccess.Item("ItemName", i).Value & "#")
            Next
            Dim ReportAccess As String = "#" & .Item("USER_REPORT_ACCESS", r).Value & "#"
            For i = 0 To DataGridViewReportAccess.Rows.Count - 1
                DataGridViewReportAccess.Item("ReportAccess", i).Value = ReportAccess.Contains("#" & DataGridViewReportAccess.Item("ReportName", i).Value & "#")
            Next
            ' Only a byte array is decoded. DBNull or any other value leaves no picture.
            PictureBoxSignature.Image = If(TypeOf .Item("USER_SIGN", r).Value Is Byte(), ConvertBytesToImage(.Item("USER_SIGN", r).Value), Nothing)
            CheckBoxUSER_SYSTEM_ENTRY_STATUS.Checked = IIf(IsDBNull(.Item("USER_SYSTEM_ENTRY_STATUS", r).Value), False, .Item("USER_SYSTEM_ENTRY_STATUS", r).Value)
            ' A value that is not a date leaves the picker holding the previously loaded user's
            ' date.
            If IsDate(.Item("USER_SYSTEM_ENTRY_TILL", r).Value) Then DateTimePickerUSER_SYSTEM_ENTRY_TILL.Value = CDate(.Item("USER_SYSTEM_ENTRY_TILL", r).Value)
            ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Text = .Item("USER_SYSTEM_ENTRY_SCHEDULE_NO", r).Value & ""
            Dim Pickers() As DateTimePicker = {DateTimePickerUSER_SYSTEM_ENTRY_FROM_1, DateTimePickerUSER_SYSTEM_ENTRY_TO_1, DateTimePickerUSER_SYSTEM_ENTRY_FROM_2, DateTimePickerUSER_SYSTEM_ENTRY_TO_2, DateTimePickerUSER_SYSTEM_ENTRY_FROM_3, DateTimePickerUSER_SYSTEM_ENTRY_TO_3}
            For Each Picker In Pickers
                ' Each column name is the picker name without "DateTimePicker". For example,
                ' DateTimePickerUSER_SYSTEM_ENTRY_FROM_1 reads USER_SYSTEM_ENTRY_FROM_1, so
                ' renaming a picker breaks this lookup.
                If IsDate(.Item(Picker.Name.Replace("DateTimePicker", ""), r).Value) Then Picker.Value = Now.Date + CDate(.Item(Picker.Name.Replace("DateTimePicker", ""), r).Value).TimeOfDay
            Next
            TextBoxUSER_NOTE.Text = .Item("USER_NOTE", r).Value & ""
            TextBoxUSER_COMPUTER_ACCESS.Text = .Item("USER_COMPUTER_ACCESS", r).Value & ""
            ' This works on rows whose CreditSale was null, because LoadDataP already replaced the
            ' null with False.
            CheckBoxCreditSale.Checked = CBool(.Item("CreditSale", r).Value)
        End With
    End Sub

End Class
