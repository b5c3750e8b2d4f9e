' Saves one employee assignment record from the form's controls to the EmployeeData table, then
' reloads it into the grid and the edit boxes. A record is keyed by employee ID plus joining
' date-time. The save handler first looks that key up. It inserts when the joining-date picker is
' visible and the key is new, and it updates when the picker is hidden and the key exists. After a
' successful write it copies the newest department into the Members row whose login name equals
' the employee ID, then calls LoadDataP. LoadDataP fills DataGridView1 and passes the current row
' to LoadDataFromGrid. All steps share the form-level cmd, da, ds, Conn and SqlText, so each step
' overwrites the command and the dataset tables the previous step used.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class EmployeeData
    Inherits System.Windows.Forms.Form

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' Stops before any database work when NotValidData reports a blank employee ID.
        If NotValidData() = True Then Exit Sub
        Dim mOfficeTimeFrom As DateTime
        Dim mOfficeTimeTo As DateTime
        Dim mLunchTimeFrom As DateTime
        Dim mLunchTimeTo As DateTime
        ' Format turns the picker value into text such as "09:30 AM", and the assignment parses it
        ' back to a DateTime. Only hour and minute survive: a picker at 09:30:45 is stored as
        ' 09:30. The date part is lost.
        mOfficeTimeFrom = Format(DateTimePickerOfficeTimeFrom.Value, "hh:mm tt")
        mOfficeTimeTo = Format(DateTimePickerOfficeTimeTo.Value, "hh:mm tt")
        mLunchTimeFrom = Format(DateTimePickerLunchTimeFrom.Value, "hh:mm tt")
        mLunchTimeTo = Format(DateTimePickerLunchTimeTo.Value, "hh:mm tt")

        ' Looks up the composite key. The row count below both chooses between insert and update
        ' and rejects the case that does not fit the current mode.
        SqlText = "SELECT EmployeeID FROM EmployeeData where [EmployeeID]=? and JoiningDateTime =?"

        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@EmployeeID", ComboBoxEmployeeID.Text)
        ' The key is sent as text. The date part of one picker is joined to the time of day of the
        ' other and parsed with CDate, so a time of 14:30:00 becomes the time of the key. The same
        ' expression is built for the lookup, the insert, the update and the reload, so they all
        ' refer to the same row.
        cmd.Parameters.AddWithValue("@JoiningDateTime", CStr(CDate(DateTimePickerJoiningDate.Value.Date & " " & DateTimePickerJoiningTime.Value.TimeOfDay.ToString)))
        da.SelectCommand = cmd
        ' Fill appends to an existing table, so the old rows are cleared first. This keeps
        ' Rows.Count limited to this lookup.
        If Not ds.Tables("Employees") Is Nothing Then ds.Tables("Employees").Clear()
        da.Fill(ds, "Employees")

        ' Each checked day adds its digit, from Sunday=1 to Saturday=7. Monday, Wednesday and
        ' Friday give "246", and no checked day gives an empty string.
        WorkingDays = IIf(CheckBoxSunday.Checked = True, "1", "") & IIf(CheckBoxMonday.Checked = True, "2", "") & IIf(CheckBoxTuesday.Checked = True, "3", "") & IIf(CheckBoxWednesday.Checked = True, "4", "") & IIf(CheckBoxThursday.Checked = True, "5", "") & IIf(CheckBoxFriday.Checked = True, "6", "") & IIf(CheckBoxSaturday.Checked = True, "7", "")
        ' A visible joining-date picker means add mode; a hidden one means edit mode.
        If DateTimePickerJoiningDate.Visible = True Then
            If ds.Tables("Employees").Rows.Count = 0 Then
                If MessageBox.Show("Do you Want to add new record.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                ' The insert has 39 columns and 39 placeholders. OleDb binds "?" by position and
                ' ignores the parameter names, so the AddWithValue calls below must follow this
                ' column order exactly.
                SqlText = "Insert into EmployeeData ([EmployeeID],[JobID],[JoiningDateTime],[SalaryGrade],[HRStatus],[EmployeePosition],[DepartmentName],[SectionName],[CostCenter],[OfficeTimeFrom],[OfficeTimeTo],EachAbsentForLateCome,EachAbsentForEarlyLeave,LeaveFacilities,Active, JobArea, WorkingDays, BranchName, LastIncreamentDate,IncreamentAmount,NextIncreamentDate, OTHour, GrossSalary,JobDuration,JobEndDate,[LA_Sick],[LA_Casual],[LA_Earned],[LA_Maternity],[LA_Paternity],[LA_Bereavement],[LA_Compensatory],[LA_Sabbatical],[LA_Unpaid],[LA_Other],[Note],[Line],[LunchTimeFrom],[LunchTimeTo]) " &
                        "Values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?);"
                ' The command object is reused from the lookup, so its key parameters are removed
                ' here. Its CommandText is replaced only further down, just before execution.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@EmployeeID", ComboBoxEmployeeID.Text)
                cmd.Parameters.AddWithValue("@JobID", ComboBoxJobID.Text)
                cmd.Parameters.AddWithValue("@JoiningDateTime", CStr(CDate(DateTimePickerJoiningDate.Value.Date & " " & DateTimePickerJoiningTime.Value.TimeOfDay.ToString)))
                cmd.Parameters.AddWithValue("@SalaryGrade", ComboBoxSalaryGrade.Text)
                cmd.Parameters.AddWithValue("@HRStatus", ComboBoxHRStatus.Text)
                cmd.Parameters.AddWithValue("@EmployeePosition", ComboBoxEmployeePosition.Text)
                cmd.Parameters.AddWithValue("@DepartmentName", ComboBoxDepartmentName.Text)
                cmd.Parameters.AddWithValue("@SectionName", ComboBoxSectionName.Text)
                cmd.Parameters.AddWithValue("@CostCenter", ComboBoxCostCenter.Text)
                cmd.Parameters.AddWithValue("@OfficeTimeFrom", CStr(mOfficeTimeFrom))
                cmd.Parameters.AddWithValue("@OfficeTimeTo", CStr(mOfficeTimeTo))
                cmd.Parameters.AddWithValue("@EachAbsentForLateCome", ComboBoxEachAbsentForLateCome.Text)
                cmd.Parameters.AddWithValue("@EachAbsentForEarlyLeave", ComboBoxEachAbsentForEarlyLeave.Text)
                cmd.Parameters.AddWithValue("@LeaveFacilities", TextBoxLeaveFacilities.Text)
                ' A Boolean converts to "True" or "False". LoadDataFromGrid accepts "True" or "1"
                ' when it reads the value back.
                cmd.Parameters.AddWithValue("@Active", CStr(CheckBoxActive.Checked))
                cmd.Parameters.AddWithValue("@JobArea", ComboBoxJobArea.Text)
                cmd.Parameters.AddWithValue("@WorkingDays", WorkingDays)
                cmd.Parameters.AddWithValue("@BranchName", ComboBoxBranch.Text)
                cmd.Parameters.AddWithValue("@LastIncreamentDate", CStr(DateTimePickerLastIncreamentDate.Value.Date))
                ' Val reads the leading numeric part of the text, so "12abc" gives 12 and an empty
                ' box gives 0. The leave counts below are converted the same way.
                cmd.Parameters.AddWithValue("@IncreamentAmount", CStr(Val(TextBoxIncreamentAmount.Text)))
                cmd.Parameters.AddWithValue("@NextIncreamentDate", CStr(DateTimePickerNextIncreamentDate.Value.Date))
                cmd.Parameters.AddWithValue("@OTHour", CStr(Val(ComboBoxOTHour.Text)))
                cmd.Parameters.AddWithValue("@GrossSalary", CStr(Val(TextBoxGrossSalary.Text)))
                cmd.Parameters.AddWithValue("@JobDuration", ComboBoxJobDuration.Text)
                cmd.Parameters.AddWithValue("@JobEndDate", CStr(DateTimePickerJobEndDate.Value.Date))
                cmd.Parameters.AddWithValue("@LA_Sick", CStr(Val(ComboBoxLA_Sick.Text)))
                cmd.Parameters.AddWithValue("@LA_Casual", CStr(Val(ComboBoxLA_Casual.Text)))
                cmd.Parameters.AddWithValue("@LA_Earned", CStr(Val(ComboBoxLA_Earned.Text)))
                cmd.Parameters.AddWithValue("@LA_Maternity", CStr(Val(ComboBoxLA_Maternity.Text)))
                cmd.Parameters.AddWithValue("@LA_Paternity", CStr(Val(ComboBoxLA_Paternity.Text)))
                cmd.Parameters.AddWithValue("@LA_Bereavement", CStr(Val(ComboBoxLA_Bereavement.Text)))
                cmd.Parameters.AddWithValue("@LA_Compensatory", CStr(Val(ComboBoxLA_Compensatory.Text)))
                cmd.Parameters.AddWithValue("@LA_Sabbatical", CStr(Val(ComboBoxLA_Sabbatical.Text)))
                cmd.Parameters.AddWithValue("@LA_Unpaid", CStr(Val(ComboBoxLA_Unpaid.Text)))
                cmd.Parameters.AddWithValue("@LA_Other", CStr(Val(ComboBoxLA_Other.Text)))
                cmd.Parameters.AddWithValue("@Note", TextBoxNote.Text)
                cmd.Parameters.AddWithValue("@Line", ComboBoxLine.Text)
                cmd.Parameters.AddWithValue("@LunchTimeFrom", CStr(mLunchTimeFrom))
                cmd.Parameters.AddWithValue("@LunchTimeTo", CStr(mLunchTimeTo))
            Else
                ' Add mode refuses a key that already exists; the user has to change the joining
                ' date or time.
                MessageBox.Show("Change Joining Date or time")
                Exit Sub
            End If
        Else
            If ds.Tables("Employees").Rows.Count > 0 Then
                If MessageBox.Show("Do you Want to edit records.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
                ' The WHERE placeholders come last and Note comes first, so the parameters below
                ' start with Note and end with the two key values.
                SqlText = "UPDATE EmployeeData SET Note=?, JobID=?,SalaryGrade = ?, HRStatus = ?, EmployeePosition = ?, DepartmentName = ?, SectionName=?, CostCenter = ?, OfficeTimeFrom = ?, OfficeTimeTo = ?,EachAbsentForLateCome=?,EachAbsentForEarlyLeave =?,LeaveFacilities=?,Active=?,JobArea=?,WorkingDays=?,BranchName=?,LastIncreamentDate=?,IncreamentAmount=?,NextIncreamentDate=?,OTHour=?,GrossSalary=?,JobDuration=?,JobEndDate=?,LA_Sick=?,[LA_Casual]=?,[LA_Earned]=?,[LA_Maternity]=?,[LA_Paternity]=?,[LA_Bereavement]=?,[LA_Compensatory]=?,[LA_Sabbatical]=?,[LA_Unpaid]=?,[LA_Other]=?,[Line]=?,[LunchTimeFrom]=?,[LunchTimeTo]=? WHERE  [EmployeeID] = ? and [JoiningDateTime]=?;"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Note", TextBoxNote.Text)
                cmd.Parameters.AddWithValue("@JobID", ComboBoxJobID.Text)
                cmd.Parameters.AddWithValue("@SalaryGrade", ComboBoxSalaryGrade.Text)
                cmd.Parameters.AddWithValue("@HRStatus", ComboBoxHRStatus.Text)
                cmd.Parameters.AddWithValue("@EmployeePosition", ComboBoxEmployeePosition.Text)
                cmd.Parameters.AddWithValue("@DepartmentName", ComboBoxDepartmentName.Text)
                cmd.Parameters.AddWithValue("@SectionName", ComboBoxSectionName.Text)
                cmd.Parameters.AddWithValue("@CostCenter", ComboBoxCostCenter.Text)
                cmd.Parameters.AddWithValue("@OfficeTimeFrom", CStr(mOfficeTimeFrom))
                cmd.Parameters.AddWithValue("@OfficeTimeTo", CStr(mOfficeTimeTo))
                cmd.Parameters.AddWithValue("@EachAbsentForLateCome", ComboBoxEachAbsentForLateCome.Text)
                cmd.Parameters.AddWithValue("@EachAbsentForEarlyLeave", ComboBoxEachAbsentForEarlyLeave.Text)
                cmd.Parameters.AddWithValue("@LeaveFacilities", TextBoxLeaveFacilities.Text)
                cmd.Parameters.AddWithValue("@Active", CStr(CheckBoxActive.Checked))
                cmd.Parameters.AddWithValue("@JobArea", ComboBoxJobArea.Text)
                cmd.Parameters.AddWithValue("@WorkingDays", WorkingDays)
                cmd.Parameters.AddWithValue("@BranchName", ComboBoxBranch.Text)
                cmd.Parameters.AddWithValue("@LastIncreamentDate", CStr(DateTimePickerLastIncreamentDate.Value.Date))
                cmd.Parameters.AddWithValue("@IncreamentAmount", CStr(Val(TextBoxIncreamentAmount.Text)))
                cmd.Parameters.AddWithValue("@NextIncreamentDate", CStr(DateTimePickerNextIncreamentDate.Value.Date))
                cmd.Parameters.AddWithValue("@OTHour", CStr(Val(ComboBoxOTHour.Text)))
                cmd.Parameters.AddWithValue("@GrossSalary", CStr(Val(TextBoxGrossSalary.Text)))
                cmd.Parameters.AddWithValue("@JobDuration", ComboBoxJobDuration.Text)
                cmd.Parameters.AddWithValue("@JobEndDate", CStr(DateTimePickerJobEndDate.Value.Date))
                cmd.Parameters.AddWithValue("@LA_Sick", CStr(Val(ComboBoxLA_Sick.Text)))
                cmd.Parameters.AddWithValue("@LA_Casual", CStr(Val(ComboBoxLA_Casual.Text)))
                cmd.Parameters.AddWithValue("@LA_Earned", CStr(Val(ComboBoxLA_Earned.Text)))
                cmd.Parameters.AddWithValue("@LA_Maternity", CStr(Val(ComboBoxLA_Maternity.Text)))
                cmd.Parameters.AddWithValue("@LA_Paternity", CStr(Val(ComboBoxLA_Paternity.Text)))
                cmd.Parameters.AddWithValue("@LA_Bereavement", CStr(Val(ComboBoxLA_Bereavement.Text)))
                cmd.Parameters.AddWithValue("@LA_Compensatory", CStr(Val(ComboBoxLA_Compensatory.Text)))
                cmd.Parameters.AddWithValue("@LA_Sabbatical", CStr(Val(ComboBoxLA_Sabbatical.Text)))
                cmd.Parameters.AddWithValue("@LA_Unpaid", CStr(Val(ComboBoxLA_Unpaid.Text)))
                cmd.Parameters.AddWithValue("@LA_Other", CStr(Val(ComboBoxLA_Other.Text)))
                cmd.Parameters.AddWithValue("@Line", ComboBoxLine.Text)
                cmd.Parameters.AddWithValue("@LunchTimeFrom", CStr(mLunchTimeFrom))
                cmd.Parameters.AddWithValue("@LunchTimeTo", CStr(mLunchTimeTo))
                ' These two key values fill the WHERE clause and must stay the final parameters.
                cmd.Parameters.AddWithValue("@EmployeeID", ComboBoxEmployeeID.Text)
                cmd.Parameters.AddWithValue("@JoiningDateTime", CStr(CDate(DateTimePickerJoiningDate.Value.Date & " " & DateTimePickerJoiningTime.Value.TimeOfDay.ToString)))
            Else
                ' Edit mode needs an existing row with this exact employee ID and joining
                ' date-time.
                MessageBox.Show("No record to update")
                Exit Sub
            End If

        End If
        ' Until this point cmd still carries the lookup SQL. Here the insert or update text chosen
        ' above replaces it.
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText
        Conn.Open()
        Try
            ' On an exception the error is shown and the sub exits after closing the connection.
            ' This skips the Members update and the reload. The affected-row count kept in
            ' cmdresults is not checked.
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        ' The subquery takes the department of this employee's most recent record by
        ' JoiningDateTime. Both parameters receive the same combo text, because a member's login
        ' name is matched against the employee ID.
        SqlText = "Update Members set MemberDepartment=(Select top 1 DepartmentName from EmployeeData Where EmployeeID=? order by JoiningDateTime desc) Where LoginName=?;"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@EmployeeID", ComboBoxEmployeeID.Text)
        cmd.Parameters.AddWithValue("@LoginName", ComboBoxEmployeeID.Text)
        da.SelectCommand = cmd
        If Not ds.Tables("MemberUpdate") Is Nothing Then ds.Tables("MemberUpdate").Clear()
        ' Fill executes the UPDATE. The statement returns no rows, so the MemberUpdate table stays
        ' empty, and the adapter opens and closes the connection itself.
        da.Fill(ds, "MemberUpdate")

        MessageBox.Show("Record saved properly.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        FormShown = 0

        ' Missing values get defaults: an empty branch or line, an increment amount of 0, the
        ' database's current date for increment dates, and an OTHour of 2. EmployeeName comes from
        ' the matching member, or is empty when there is none.
        SqlText = "SELECT [EmployeeID],Active,GrossSalary, coalesce((select MemberName from members where LoginName=EmployeeID),'') as EmployeeName,[JobID],[JoiningDateTime],[SalaryGrade],[HRStatus],[EmployeePosition],[DepartmentName],[SectionName],[JobArea], coalesce(BranchName,'') as BranchName, coalesce(LastIncreamentDate,getdate()) as LastIncreamentDate,coalesce(IncreamentAmount,0) as IncreamentAmount,coalesce(NextIncreamentDate,getdate()) as NextIncreamentDate , coalesce(OTHour,2) as OTHour, JobDuration, JobEndDate, coalesce(OT,0) as OT,Coalesce(Line,'') as Line FROM [EmployeeData] WHERE [EmployeeID] = ? and JoiningDateTime=?"
        ' The key text is built the same way as in the lookup. In add mode LoadDataP returns at
        ' once, so the grid is not refreshed after an insert.
        LoadDataP(SqlText, Trim(ComboBoxEmployeeID.Text), CStr(CDate(DateTimePickerJoiningDate.Value.Date & " " & DateTimePickerJoiningTime.Value.TimeOfDay.ToString)))
        FormShown = 1
    End Sub

    ''' <summary>
    ''' Returns True only when the employee ID is empty or whitespace; in that case it also shows an
    ''' error and moves focus to the ID box. Any other input passes.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(ComboBoxEmployeeID.Text) = "" Then
            MessageBox.Show("Provide Employee ID", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxEmployeeID.Focus()
            Exit Function
        End If

        NotValidData = False
    End Function

    ''' <summary>
    ''' Runs the given SELECT with the values bound as positional "?" parameters in the order
    ''' passed, then copies each row into DataGridView1. It does nothing while the joining-date
    ''' picker is visible.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String, ByVal ParamArray Values() As Object)
        If DateTimePickerJoiningDate.Visible = True Then Exit Sub

        Dim rs As DataTable

        ' Removes every table from ds, including the Employees and MemberUpdate tables filled by
        ' the save handler.
        ds.Tables.Clear()

        cmd = New OleDbCommand(SqlText, Conn)
        For Each mValue As Object In Values
            cmd.Parameters.AddWithValue("?", mValue)
        Next
        da.SelectCommand = cmd
        If Not ds.Tables("EmployeeData") Is Nothing Then ds.Tables("EmployeeData").Clear()
        da.Fill(ds, "EmployeeData")

        ' The grid is rebuilt from scratch, so rows shown from an earlier load are dropped.
        DataGridView1.Rows.Clear()

        rs = ds.Tables("EmployeeData")
        Dim i As Integer
        Dim mcol As Integer
        mcol = 0
        ' mcol advances with i, so each result row fills the grid row that was just added.
        For i = 0 To rs.Rows.Count - 1
            DataGridView1.Rows.Add()
            DataGridView1.Item("EmployeeID", mcol).Value = rs.Rows(i)("EmployeeID")
            DataGridView1.Item("EmployeeName", mcol).Value = rs.Rows(i)("EmployeeName")
            DataGridView1.Item("JobID", mcol).Value = rs.Rows(i)("JobID")
            DataGridView1.Item("JoiningDateTime", mcol).Value = rs.Rows(i)("JoiningDateTime")
            DataGridView1.Item("SalaryGrade", mcol).Value = rs.Rows(i)("SalaryGrade")
            ' Several grid column names differ from the query's column names: HR_Status,
            ' Department and Section. Renaming either side means changing both this loop and
            ' LoadDataFromGrid.
            DataGridView1.Item("HR_Status", mcol).Value = rs.Rows(i)("HRStatus")
            DataGridView1.Item("EmployeePosition", mcol).Value = rs.Rows(i)("EmployeePosition")
            DataGridView1.Item("Department", mcol).Value = rs.Rows(i)("DepartmentName")
            DataGridView1.Item("Section", mcol).Value = rs.Rows(i)("SectionName")
            DataGridView1.Item("JobArea", mcol).Value = rs.Rows(i)("JobArea")
            DataGridView1.Item("BranchName", mcol).Value = rs.Rows(i)("BranchName")
            DataGridView1.Item("Active", mcol).Value = rs.Rows(i)("Active")
            DataGridView1.Item("LastIncreamentDate", mcol).Value = rs.Rows(i)("LastIncreamentDate")
            DataGridView1.Item("IncreamentAmount", mcol).Value = rs.Rows(i)("IncreamentAmount")
            DataGridView1.Item("NextIncreamentDate", mcol).Value = rs.Rows(i)("NextIncreamentDate")
            DataGridView1.Item("OT", mcol).Value = rs.Rows(i)("OT")
            DataGridView1.Item("Line", mcol).Value = rs.Rows(i)("Line")
            DataGridView1.Item("GrossSalary", mcol).Value = rs.Rows(i)("GrossSalary")
            mcol = mcol + 1
        Next
        rs = Nothing
        ' An empty result leaves the edit boxes with their previous values.
        If ds.Tables("EmployeeData").Rows.Count > 0 Then
            LoadDataFromGrid()
        End If
    End Sub

    ''' <summary>
    ''' Shows the grid's current record (the first one after a reload) in the edit boxes.
    ''' </summary>
    Private Sub LoadDataFromGrid()
        ' Uses row 0 when the grid has no current row, which is the case right after the rebuild.
        Dim CR As Integer = If(DataGridView1.CurrentRow Is Nothing, 0, DataGridView1.CurrentRow.Index)
        With DataGridView1
            ComboBoxEmployeeID.Text = Convert.ToString(.Item("EmployeeID", CR).Value)
            LabelEmployeeName.Text = Convert.ToString(.Item("EmployeeName", CR).Value)
            ComboBoxJobID.Text = Convert.ToString(.Item("JobID", CR).Value)
            ' IsDate skips null or unparsable values, so the pickers keep their previous value
            ' instead of failing on CDate. Both pickers receive the full date-time.
            If IsDate(.Item("JoiningDateTime", CR).Value) Then
                DateTimePickerJoiningDate.Value = CDate(.Item("JoiningDateTime", CR).Value)
                DateTimePickerJoiningTime.Value = CDate(.Item("JoiningDateTime", CR).Value)
            End If
            ComboBoxSalaryGrade.Text = Convert.ToString(.Item("SalaryGrade", CR).Value)
            ComboBoxHRStatus.Text = Convert.ToString(.Item("HR_Status", CR).Value)
            ComboBoxEmployeePosition.Text = Convert.ToString(.Item("EmployeePosition", CR).Value)
            ComboBoxDepartmentName.Text = Convert.ToString(.Item("Department", CR).Value)
            ComboBoxSectionName.Text = Convert.ToString(.Item("Section", CR).Value)
            ComboBoxLine.Text = Convert.ToString(.Item("Line", CR).Value)
            ComboBoxJobArea.Text = Convert.ToString(.Item("JobArea", CR).Value)
            ComboBoxBranch.Text = Convert.ToString(.Item("BranchName", CR).Value)
            ' Only "True" or "1" checks the box; anything else, including an empty cell, leaves it
            ' unchecked.
            CheckBoxActive.Checked = Convert.ToString(.Item("Active", CR).Value) = "True" Or Convert.ToString(.Item("Active", CR).Value) = "1"
            If IsDate(.Item("LastIncreamentDate", CR).Value) Then DateTimePickerLastIncreamentDate.Value = CDate(.Item("LastIncreamentDate", CR).Value)
            TextBoxIncreamentAmount.Text = Convert.ToString(.Item("IncreamentAmount", CR).Value)
            If IsDate(.Item("NextIncreamentDate", CR).Value) Then DateTimePickerNextIncreamentDate.Value = CDate(.Item("NextIncreamentDate", CR).Value)
            TextBoxGrossSalary.Text = Convert.ToString(.Item("GrossSalary", CR).Value)
        End With
    End Sub

End Class
