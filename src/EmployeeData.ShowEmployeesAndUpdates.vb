Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class EmployeeData
    Inherits System.Windows.Forms.Form

    ''' <summary>The employees' records shown in the grid, as the reload after a save reads them.</summary>
    Private Const EmployeeList As String = "SELECT [EmployeeID],Active,GrossSalary, coalesce((select MemberName from members where LoginName=EmployeeID),'') as EmployeeName,[JobID],[JoiningDateTime],[SalaryGrade],[HRStatus],[EmployeePosition],[DepartmentName],[SectionName],[JobArea], coalesce(BranchName,'') as BranchName, coalesce(LastIncreamentDate,getdate()) as LastIncreamentDate,coalesce(IncreamentAmount,0) as IncreamentAmount,coalesce(NextIncreamentDate,getdate()) as NextIncreamentDate , coalesce(OTHour,2) as OTHour, JobDuration, JobEndDate, coalesce(OT,0) as OT,Coalesce(Line,'') as Line FROM [EmployeeData] "

    ''' <summary>The lists the boxes offer: members for the ID, the departments, and what the job records hold.</summary>
    Private Sub EmployeeData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each combo box is paired with a query whose single column is named Item, so one loop
        ' fills them all. The filter queries union a blank row with the real values; that blank
        ' entry is what lets a filter be cleared, since ComboBoxFilter_SelectedIndexChanged skips
        ' any filter whose text is blank.
        For Each List As KeyValuePair(Of ComboBox, String) In {New KeyValuePair(Of ComboBox, String)(ComboBoxEmployeeID, "select LoginName as Item from Members order by LoginName"),
                New KeyValuePair(Of ComboBox, String)(ComboBoxDepartmentName, "select Name as Item from Department where Active=1 order by Name"),
                New KeyValuePair(Of ComboBox, String)(ComboBoxFilterDepartment, "select '' as Item union select Name from Department where Active=1"),
                New KeyValuePair(Of ComboBox, String)(ComboBoxFilterSection, "select '' as Item union select distinct SectionName from EmployeeData"),
                New KeyValuePair(Of ComboBox, String)(ComboBoxFilterLine, "select '' as Item union select distinct Line from EmployeeData"),
                New KeyValuePair(Of ComboBox, String)(ComboBoxFilterHRStatus, "select '' as Item union select distinct HRStatus from EmployeeData"),
                New KeyValuePair(Of ComboBox, String)(ComboBoxFilterJobID, "select '' as Item union select distinct JobID from EmployeeData"),
                New KeyValuePair(Of ComboBox, String)(ComboBoxEmployeePosition, "select distinct EmployeePosition as Item from EmployeeData where EmployeePosition is not null"),
                New KeyValuePair(Of ComboBox, String)(ComboBoxHRStatus, "select distinct HRStatus as Item from EmployeeData where HRStatus is not null")}
            ' The data adapter opens and closes the connection itself when it finds it closed, so
            ' the loop needs no Conn.Open here.
            da.SelectCommand = New OleDbCommand(List.Value, Conn)
            ' All nine lists share one scratch table. It is cleared before each Fill; otherwise
            ' the rows of the earlier lists would stay and show up in the next box.
            If Not ds.Tables("EmployeeDataList") Is Nothing Then ds.Tables("EmployeeDataList").Clear()
            da.Fill(ds, "EmployeeDataList")
            PopulateCombo(List.Key, ds, "EmployeeDataList", "Item")
        Next
        ' The scratch table is dropped once every box is filled. The Is Nothing check above
        ' therefore finds no table on the first pass of the next load.
        ds.Tables.Remove("EmployeeDataList")
        ' FormShown stays 0 until every list is loaded. The handlers that check it, such as
        ' ComboBoxEmployeeID_SelectedIndexChanged, therefore do not start lookups while the boxes
        ' are being filled.
        FormShown = 1
    End Sub

    ''' <summary>Fills the grid with the records the condition picks; the edit boxes are left as they are.</summary>
    Private Sub ShowEmployees(ByVal WhereCond As String, ByVal ParamArray Values() As Object)
        ' While the grid is rebuilt, the SelectionChanged handler sees FormShown = 0. It therefore
        ' does not push each new row into the edit boxes.
        FormShown = 0
        ' EmployeeList ends with a space, so WhereCond is appended as is, and "" lists every
        ' record. Ordering by ID and then by joining date descending puts each employee's latest
        ' record first.
        cmd = New OleDbCommand(EmployeeList & WhereCond & " order by EmployeeID, JoiningDateTime desc", Conn)
        ' OleDb fills the ? markers by position, not by name. Values must therefore come in the
        ' same order as the markers in WhereCond.
        For Each mValue As Object In Values
            cmd.Parameters.AddWithValue("?", mValue)
        Next
        da.SelectCommand = cmd
        If Not ds.Tables("EmployeeList") Is Nothing Then ds.Tables("EmployeeList").Clear()
        da.Fill(ds, "EmployeeList")
        ' Clearing and then adding rows raises RowsRemoved and RowsAdded. Those handlers keep
        ' LabelTotalMember up to date without any extra code here.
        DataGridView1.Rows.Clear()
        For Each row As DataRow In ds.Tables("EmployeeList").Rows
            Dim i As Integer = DataGridView1.Rows.Add()
            ' These grid columns share their names with the query's columns. The three below have
            ' different grid names and are copied one by one.
            For Each Column As String In {"EmployeeID", "EmployeeName", "JobID", "JoiningDateTime", "SalaryGrade", "EmployeePosition", "JobArea", "BranchName", "Active", "LastIncreamentDate", "IncreamentAmount", "NextIncreamentDate", "OT", "Line", "GrossSalary"}
                DataGridView1.Item(Column, i).Value = row(Column)
            Next
            DataGridView1.Item("HR_Status", i).Value = row("HRStatus")
            DataGridView1.Item("Department", i).Value = row("DepartmentName")
            DataGridView1.Item("Section", i).Value = row("SectionName")
        Next
        FormShown = 1
    End Sub

    ''' <summary>The records of the employee ID typed or picked: an employee with records is edited, another one added.</summary>
    Private Sub LookUpEmployee()
        ' A blank ID is ignored, so leaving an empty box does nothing.
        If Trim(ComboBoxEmployeeID.Text) = "" Then Exit Sub
        ' If the ID has no EmployeeData record, the joining date and time pickers are shown so a
        ' new record can be given its joining date-time. For an existing employee they stay
        ' hidden, because that date-time identifies the record being edited.
        DateTimePickerJoiningDate.Visible = GetSingleData("Employees", "EmployeeID", "select EmployeeID from EmployeeData where EmployeeID=?", Trim(ComboBoxEmployeeID.Text)) = ""
        DateTimePickerJoiningTime.Visible = DateTimePickerJoiningDate.Visible
        If DateTimePickerJoiningDate.Visible Then Exit Sub
        FormShown = 0
        ' The query orders by joining date descending, so the employee's latest record comes
        ' first.
        LoadDataP(EmployeeList & "WHERE [EmployeeID] = ? order by JoiningDateTime desc", Trim(ComboBoxEmployeeID.Text))
        FormShown = 1
    End Sub

    ''' <summary>
    ''' Typing an ID and leaving the box runs the lookup. Picking from the list runs it through
    ''' SelectedIndexChanged below.
    ''' </summary>
    Private Sub ComboBoxEmployeeID_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxEmployeeID.LostFocus
        LookUpEmployee()
    End Sub

    Private Sub ComboBoxEmployeeID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEmployeeID.SelectedIndexChanged
        ' Skipped while the form fills the box itself, for example during Load or while a grid
        ' record is being shown.
        If FormShown = 0 Then Exit Sub
        LookUpEmployee()
    End Sub

    Private Sub ComboBoxEmployeeID_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxEmployeeID.TextChanged
        ' Runs on every keystroke, so the name label follows the ID as it is typed. Copying the ID
        ' into TextBoxEmployeeID makes its handler redraw the barcode.
        LabelEmployeeName.Text = GetSingleData("Members", "MemberName", "select MemberName from Members where LoginName=?", Trim(ComboBoxEmployeeID.Text))
        TextBoxEmployeeID.Text = ComboBoxEmployeeID.Text
    End Sub

    Private Sub TextBoxEmployeeID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxEmployeeID.TextChanged
        DrawBarCode(TextBoxEmployeeID.Text, PictureBoxMemberIDBarcode, 1, 18)
    End Sub

    Private Sub ComboBoxJobID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxJobID.SelectedIndexChanged
        LabelJobName.Text = JobHolder(ComboBoxJobID.Text)
    End Sub

    Private Sub ComboBoxNewJobID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxNewJobID.SelectedIndexChanged
        LabelChangleJobID.Text = JobHolder(ComboBoxNewJobID.Text)
    End Sub

    ''' <summary>The name of the member whose latest record holds the job ID.</summary>
    Private Function JobHolder(ByVal JobID As String) As String
        ' Coalesce falls back to the EmployeeID when the job holder has no Members row. Because of
        ' the descending order, the most recent holder of the job ID is the one named.
        Return GetSingleData("JobHolder", "MemberName", "select coalesce(MemberName, EmployeeID) as MemberName from EmployeeData left join Members on LoginName=EmployeeID where JobID=? order by JoiningDateTime desc", JobID)
    End Function

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A click on the column header row has RowIndex -1 and is ignored.
        If e.RowIndex >= 0 Then ShowGridRecord()
    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick, DataGridView1.SelectionChanged
        ' Selection also changes while ShowEmployees or the non-employee list refills the grid.
        ' The FormShown check keeps those changes from loading records.
        If FormShown = 0 Or DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ShowGridRecord()
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick, DataGridView1.RowHeaderMouseDoubleClick
        ShowGridRecord()
    End Sub

    ''' <summary>The picked record goes to the edit boxes to be edited (joining date and time kept as its key).</summary>
    Private Sub ShowGridRecord()
        ' The blank new-row placeholder has no record behind it.
        If DataGridView1.CurrentRow Is Nothing OrElse DataGridView1.CurrentRow.IsNewRow Then Exit Sub
        ' Rows without a joining date-time are skipped. For example, the rows of the non-employee
        ' list fill only the ID and name, so clicking one of them loads nothing.
        If Convert.ToString(DataGridView1.Item("JoiningDateTime", DataGridView1.CurrentRow.Index).Value) = "" Then Exit Sub
        FormShown = 0
        ' The pickers stay hidden for a record picked from the grid, since its joining date-time
        ' is the key of that record. LookUpEmployee shows them only when an ID has no record.
        DateTimePickerJoiningDate.Visible = False
        DateTimePickerJoiningTime.Visible = False
        LoadDataFromGrid()
        FormShown = 1
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A tick in the Checked or OT column counts at once, not when the cell is left.
        DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        ' The count leaves out the blank new-row placeholder, so an empty grid shows 0.
        LabelTotalMember.Text = DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        LabelTotalMember.Text = DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
    End Sub

    Private Sub LabelSelectAl_Click(sender As Object, e As EventArgs) Handles LabelSelectAl.Click
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' Only the Checked cells change. UpdateCheckedRecords, the duty roster save and the
            ' card printing all read these ticks.
            If Not row.IsNewRow Then row.Cells("Checked").Value = True
        Next
    End Sub

    Private Sub LabelUnselectAll_Click(sender As Object, e As EventArgs) Handles LabelUnselectAll.Click
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow Then row.Cells("Checked").Value = False
        Next
    End Sub

    Private Sub ButtonShowAllEmployee_Click(sender As Object, e As EventArgs) Handles ButtonShowAllEmployee.Click
        ShowEmployees("")
    End Sub

    Private Sub ButtonShowAllActiveEmployee_Click(sender As Object, e As EventArgs) Handles ButtonShowAllActiveEmployee.Click
        ' Active=1 leaves out records whose Active is NULL.
        ShowEmployees("where Active=1")
    End Sub

    Private Sub ButtonShowAllInactiveEmployee_Click(sender As Object, e As EventArgs) Handles ButtonShowAllInactiveEmployee.Click
        ' Coalesce counts a NULL Active as inactive, so every record falls into exactly one of the
        ' active and inactive lists.
        ShowEmployees("where coalesce(Active,0)=0")
    End Sub

    Private Sub ButtonOTList_Click(sender As Object, e As EventArgs) Handles ButtonOTList.Click
        ' Only active employees whose OT flag is 1; a NULL OT is treated as 0.
        ShowEmployees("where Active=1 and coalesce(OT,0)=1")
    End Sub

    ''' <summary>Members who have no employee record yet.</summary>
    Private Sub ButtonShowAllNonEmployee_Click(sender As Object, e As EventArgs) Handles ButtonShowAllNonEmployee.Click
        FormShown = 0
        ' Members whose login name appears in no EmployeeData record.
        SqlText = "select LoginName, MemberName from Members where LoginName not in (select EmployeeID from EmployeeData) order by LoginName"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If Not ds.Tables("NonEmployees") Is Nothing Then ds.Tables("NonEmployees").Clear()
        da.Fill(ds, "NonEmployees")
        ' Only the ID and name cells are filled. ShowGridRecord ignores these rows because their
        ' JoiningDateTime is blank.
        DataGridView1.Rows.Clear()
        For Each row As DataRow In ds.Tables("NonEmployees").Rows
            Dim i As Integer = DataGridView1.Rows.Add()
            DataGridView1.Item("EmployeeID", i).Value = row("LoginName")
            DataGridView1.Item("EmployeeName", i).Value = row("MemberName")
        Next
        FormShown = 1
    End Sub

    ''' <summary>The records of the department, section, line, HR status and job ID picked in the filter (a blank one takes all).</summary>
    Private Sub ComboBoxFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxFilterDepartment.SelectedIndexChanged, ComboBoxFilterSection.SelectedIndexChanged, ComboBoxFilterLine.SelectedIndexChanged, ComboBoxFilterHRStatus.SelectedIndexChanged, ComboBoxFilterJobID.SelectedIndexChanged
        ' Starting with the always-true 1=1 lets every picked filter be appended with " and"
        ' without checking whether it is the first.
        Dim WhereCond As String = "where 1=1"
        Dim Values As New List(Of Object)
        For Each Filter As KeyValuePair(Of String, ComboBox) In {New KeyValuePair(Of String, ComboBox)("DepartmentName", ComboBoxFilterDepartment), New KeyValuePair(Of String, ComboBox)("SectionName", ComboBoxFilterSection), New KeyValuePair(Of String, ComboBox)("Line", ComboBoxFilterLine), New KeyValuePair(Of String, ComboBox)("HRStatus", ComboBoxFilterHRStatus), New KeyValuePair(Of String, ComboBox)("JobID", ComboBoxFilterJobID)}
            If Trim(Filter.Value.Text) <> "" Then
                ' The column names come from the fixed list above; only the picked values go in as
                ' parameters. For example, picking a department and a line gives "where 1=1 and
                ' [DepartmentName]=? and [Line]=?" with the two values in that order.
                WhereCond = WhereCond & " and [" & Filter.Key & "]=?"
                Values.Add(Trim(Filter.Value.Text))
            End If
        Next
        ShowEmployees(WhereCond, Values.ToArray())
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' The same pattern is passed three times, once for each ? marker. Typing 12, for example,
        ' lists records whose ID or job ID contains 12, or whose member name contains it. The grid
        ' is reloaded on every keystroke.
        ShowEmployees("where EmployeeID like ? or JobID like ? or EmployeeID in (select LoginName from Members where MemberName like ?)", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%", "%" & TextBoxSearchValue.Text & "%")
    End Sub

    ''' <summary>Runs an update once for each ticked record (keyed by its ID and joining date-time).</summary>
    Private Function UpdateCheckedRecords(ByVal SetClause As String, ByVal ValuesOf As Func(Of DataGridViewRow, Object())) As Integer
        ' n adds up the rows each UPDATE reports, so the caller gets the total number of records
        ' changed.
        Dim n As Integer = 0
        ' One open connection serves all the row updates. Finally closes it even if an update
        ' fails, but rows updated before the failure stay updated.
        Conn.Open()
        Try
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' If() turns an untouched Checked cell (Nothing) into False, so only rows that are
                ' actually ticked are updated.
                If row.IsNewRow OrElse Not CBool(If(row.Cells("Checked").Value, False)) Then Continue For
                ' A record is identified by its employee ID together with its joining date-time,
                ' so only the ticked record changes and the employee's other records stay as they
                ' are.
                cmd = New OleDbCommand("UPDATE EmployeeData SET " & SetClause & " WHERE [EmployeeID]=? and [JoiningDateTime]=?", Conn)
                ' The values for SetClause's ? markers are added first, then the ID and the
                ' joining date-time. This matches the marker order of SET ... WHERE, which OleDb
                ' fills by position.
                For Each mValue As Object In ValuesOf(row)
                    cmd.Parameters.AddWithValue("?", mValue)
                Next
                cmd.Parameters.AddWithValue("@EmployeeID", row.Cells("EmployeeID").Value)
                cmd.Parameters.AddWithValue("@JoiningDateTime", row.Cells("JoiningDateTime").Value)
                n = n + cmd.ExecuteNonQuery()
            Next
        Finally
            Conn.Close()
        End Try
        Return n
    End Function

    Private Sub ButtonUpdateLunchTime_Click(sender As Object, e As EventArgs) Handles ButtonUpdateLunchTime.Click
        ' Formatting keeps only the hour and minute shown by the picker; the picker's date and
        ' seconds are not carried over.
        Dim mLunchTimeFrom As DateTime = Format(DateTimePickerLunchTimeFrom.Value, "HH:mm tt")
        Dim mLunchTimeTo As DateTime = Format(DateTimePickerLunchTimeTo.Value, "HH:mm tt")
        Dim n As Integer = UpdateCheckedRecords("LunchTimeFrom=?, LunchTimeTo=?", Function(row) New Object() {CStr(mLunchTimeFrom), CStr(mLunchTimeTo)})
        MessageBox.Show(n & " Record(s) updated.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ButtonUpdateOT_Click(sender As Object, e As EventArgs) Handles ButtonUpdateOT.Click
        ' OT is taken from each row's own OT tick, as 1 or 0. OTHour is the same for every row and
        ' comes from the combo box through Val, so "2.5" gives 2.5 and text that is not a number
        ' gives 0.
        Dim n As Integer = UpdateCheckedRecords("OT=?, OTHour=?", Function(row) New Object() {IIf(CBool(If(row.Cells("OT").Value, False)), 1, 0), CStr(Val(ComboBoxOTHour.Text))})
        MessageBox.Show(n & " Record(s) updated.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ButtonUpdateJobID_Click(sender As Object, e As EventArgs) Handles ButtonUpdateJobID.Click
        If NotValidData() = True Then Exit Sub
        ' Only an answer of No cancels the change.
        If MessageBox.Show("Change Job ID " & ComboBoxJobID.Text & " to " & ComboBoxNewJobID.Text & "?", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
        cmd = New OleDbCommand("UPDATE EmployeeData SET JobID=? WHERE [EmployeeID]=? and [JoiningDateTime]=?", Conn)
        cmd.Parameters.AddWithValue("@JobID", ComboBoxNewJobID.Text)
        cmd.Parameters.AddWithValue("@EmployeeID", ComboBoxEmployeeID.Text)
        ' The key is rebuilt from the date picker's date and the time picker's time of day. For
        ' example, a date plus 08:30:00 gives that date at 8:30 AM, converted to text.
        cmd.Parameters.AddWithValue("@JoiningDateTime", CStr(CDate(DateTimePickerJoiningDate.Value.Date & " " & DateTimePickerJoiningTime.Value.TimeOfDay.ToString)))
        Conn.Open()
        cmdresults = cmd.ExecuteNonQuery()
        Conn.Close()
        ' The current job ID box takes the new job ID. LookUpEmployee then reloads the employee's
        ' records.
        ComboBoxJobID.Text = ComboBoxNewJobID.Text
        LookUpEmployee()
    End Sub

    ''' <summary>The leave days picked are allocated to every active employee's records.</summary>
    Private Sub ButtonLeaveAllocationForAll_Click(sender As Object, e As EventArgs) Handles ButtonLeaveAllocationForAll.Click
        If MessageBox.Show("Allocate these leaves to all active employees?", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Every record with Active=1 is updated, not only the ticked ones. The ten leave columns
        ' are in the same order as the boxes in the loop below.
        cmd = New OleDbCommand("UPDATE EmployeeData SET LA_Sick=?,[LA_Casual]=?,[LA_Earned]=?,[LA_Maternity]=?,[LA_Paternity]=?,[LA_Bereavement]=?,[LA_Compensatory]=?,[LA_Sabbatical]=?,[LA_Unpaid]=?,[LA_Other]=? WHERE Active=1", Conn)
        For Each Leave As ComboBox In {ComboBoxLA_Sick, ComboBoxLA_Casual, ComboBoxLA_Earned, ComboBoxLA_Maternity, ComboBoxLA_Paternity, ComboBoxLA_Bereavement, ComboBoxLA_Compensatory, ComboBoxLA_Sabbatical, ComboBoxLA_Unpaid, ComboBoxLA_Other}
            ' Val turns a blank or non-numeric box into 0, so that leave type is set to 0 days.
            cmd.Parameters.AddWithValue("?", CStr(Val(Leave.Text)))
        Next
        Conn.Open()
        cmdresults = cmd.ExecuteNonQuery()
        Conn.Close()
        MessageBox.Show(cmdresults & " Record(s) updated.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>The ticked employees are put on the duty roster of the date and roster type given.</summary>
    Private Sub ButtonSaveDutyRoster_Click(sender As Object, e As EventArgs) Handles ButtonSaveDutyRoster.Click
        ' Both roster buttons are disabled while the roster type is blank; this check also covers
        ' any other way the click could happen.
        If Trim(TextBoxRosterType.Text) = "" Then
            MessageBox.Show("Provide Roster Type", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBoxRosterType.Focus()
            Exit Sub
        End If
        ' The date is stored as text. ButtonSearchRoster_Click builds the same text, so saved
        ' rosters can be found again.
        Dim RosterDate As String = CStr(DateTimePickerRosterDate.Value.Date)
        Conn.Open()
        Try
            ' The existing roster for this date and type is deleted first, so saving again
            ' replaces it instead of adding duplicates. With no rows ticked, the roster is simply
            ' emptied.
            cmd = New OleDbCommand("Delete from EmployeeDailyDutyRoster where RosterDate=? and RosterType=?", Conn)
            cmd.Parameters.AddWithValue("@RosterDate", RosterDate)
            cmd.Parameters.AddWithValue("@RosterType", Trim(TextBoxRosterType.Text))
            cmd.ExecuteNonQuery()
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Each ticked row becomes one roster entry.
                If row.IsNewRow OrElse Not CBool(If(row.Cells("Checked").Value, False)) Then Continue For
                cmd = New OleDbCommand("Insert into EmployeeDailyDutyRoster (RosterDate, RosterType, EmployeeID, EntryBy) Values(?,?,?,?)", Conn)
                cmd.Parameters.AddWithValue("@RosterDate", RosterDate)
                cmd.Parameters.AddWithValue("@RosterType", Trim(TextBoxRosterType.Text))
                cmd.Parameters.AddWithValue("@EmployeeID", row.Cells("EmployeeID").Value)
                cmd.Parameters.AddWithValue("@EntryBy", UserName)
                cmd.ExecuteNonQuery()
            Next
        Finally
            Conn.Close()
        End Try
        MessageBox.Show("Record saved properly.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    ''' <summary>The roster of the date and type: its employees are listed and ticked.</summary>
    Private Sub ButtonSearchRoster_Click(sender As Object, e As EventArgs) Handles ButtonSearchRoster.Click
        ' Only active employees are listed. Inactive employees on a saved roster do not show up.
        ShowEmployees("where Active=1 and EmployeeID in (select EmployeeID from EmployeeDailyDutyRoster where RosterDate=? and RosterType=?)", CStr(DateTimePickerRosterDate.Value.Date), Trim(TextBoxRosterType.Text))
        ' Every listed row is ticked, so saving straight away keeps the same roster.
        LabelSelectAl_Click(sender, e)
    End Sub

    Private Sub TextBoxRosterType_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRosterType.TextChanged
        ' Both roster actions need a roster type.
        ButtonSaveDutyRoster.Enabled = Trim(TextBoxRosterType.Text) <> ""
        ButtonSearchRoster.Enabled = ButtonSaveDutyRoster.Enabled
    End Sub

    ''' <summary>The card of each ticked employee (or of the one in the edit boxes), as Members prints the member card.</summary>
    Private Sub ButtonEmployeeCard1_Click(sender As Object, e As EventArgs) Handles ButtonEmployeeCard1.Click
        Dim IDs As New List(Of String)
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Not row.IsNewRow AndAlso CBool(If(row.Cells("Checked").Value, False)) Then IDs.Add(Convert.ToString(row.Cells("EmployeeID").Value))
        Next
        ' When no row is ticked, the card is made for the ID in the edit box. When that is blank
        ' too, the list is empty and "There is no record" is shown.
        If IDs.Count = 0 And Trim(ComboBoxEmployeeID.Text) <> "" Then IDs.Add(Trim(ComboBoxEmployeeID.Text))
        Try
            ' Clearing the table first means the report shows only the employees of this print.
            If Not ds.Tables("EmployeeCard") Is Nothing Then ds.Tables("EmployeeCard").Clear()
            ds.EnforceConstraints = False
            ' Distinct keeps an ID from being fetched twice. Each Fill adds that ID's rows to the
            ' same table.
            For Each ID As String In IDs.Distinct()
                cmd = New OleDbCommand("exec spEmployeeReports 'MemberDetails','10/14/2000','10/14/2024 11:59:59 PM',?", Conn)
                cmd.Parameters.AddWithValue("@LoginName", ID)
                da.SelectCommand = cmd
                da.Fill(ds, "EmployeeCard")
                ' The barcode is drawn into the picture box, and its image is stored as bytes in
                ' that employee's rows.
                DrawBarCode(ID, PictureBoxMemberIDBarcode, 1, 18)
                ' Single quotes are doubled for the DataTable filter, so an ID such as AB'1
                ' becomes 'AB''1'.
                For Each row As DataRow In ds.Tables("EmployeeCard").Select("LoginName='" & ID.Replace("'", "''") & "'")
                    row("MemberIDBarcode") = ConvertImagetoBytes(PictureBoxMemberIDBarcode.Image)
                Next
            Next
            ' The table is Nothing when nothing was ever filled, for example when no ID was
            ' collected on the first print.
            If ds.Tables("EmployeeCard") Is Nothing OrElse ds.Tables("EmployeeCard").Rows.Count = 0 Then
                MessageBox.Show("There is no record", RegisterMicrosoftVisualStudio.belnelor)
                Exit Sub
            End If
            ' The report gets the collected card rows and is shown as a maximized child of the
            ' same MDI parent.
            Dim rptdoc As New CrystalReportOMSEmployeeCard1
            rptdoc.SetDataSource(ds.Tables("EmployeeCard"))
            Dim Report As New Report
            Report.CrystalReportViewer1.ReportSource = rptdoc
            Report.WindowState = FormWindowState.Maximized
            Report.MdiParent = Me.MdiParent
            Report.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>Opens the salary setup on this employee.</summary>
    Private Sub ButtonSalarySetup_Click(sender As Object, e As EventArgs) Handles ButtonSalarySetup.Click
        Dim SalarySetup As New EmployeeSalarySetup
        SalarySetup.MdiParent = Me.MdiParent
        ' The form is shown before its box is set, so its Load handler has already run.
        SalarySetup.Show()
        ' Blanking the text first means the next line always changes it, so any handler on that
        ' box reacts even if the box already held the same ID.
        SalarySetup.ComboBoxEmployeeID.Text = ""
        SalarySetup.ComboBoxEmployeeID.Text = ComboBoxEmployeeID.Text
    End Sub

    Private Sub ButtonSave_GotFocus(sender As Object, e As EventArgs) Handles ButtonSave.GotFocus, ButtonSave.MouseHover
        ' Red marks the Save button while it has focus or the pointer is on it; the handler below
        ' turns it black again.
        ButtonSave.ForeColor = Color.Red
    End Sub

    Private Sub ButtonSave_LostFocus(sender As Object, e As EventArgs) Handles ButtonSave.LostFocus, ButtonSave.MouseLeave
        ButtonSave.ForeColor = Color.Black
    End Sub

    Private Sub ButtonSearchRoster_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearchRoster.GotFocus
        ' Red marks the Search Roster button once it has focus.
        ButtonSearchRoster.ForeColor = Color.Red
    End Sub
End Class
