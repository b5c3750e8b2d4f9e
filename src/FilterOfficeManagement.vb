' Builds a filter form that lists the report names a user may run, shows only the filter controls
' the chosen report needs, fetches that report's rows over OleDb and opens them in a Crystal
' Reports viewer. Me.Text holds the selected report name, and both the query dispatch and the .rpt
' file choice compare it against fixed literals. The shared SqlText, cmd, da, ds and Conn objects
' are reused by every method, and each method clears its own named DataTable before filling it.
' Changing any picker recomputes FromDateTime and ToDateTime, and the report queries and the
' DateFrom/DateTo report parameters then use those values.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports CrystalDecisions.Windows.Forms
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Public Class FilterOfficeManagement
    ''' <summary>
    ''' Both start at Now, but Filter_Load calls PopulateSalaryOn and PopulateRosterDate, which
    ''' replace them with the values from the pickers.
    ''' </summary>
    Dim FromDateTime As Date = Now
    Dim ToDateTime As Date = Now
    Private Sub ButtonShowReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowReport.Click
        ' The grid holds only the reports this user may run, so an empty grid means there is
        ' nothing to run.
        If DataGridView1.Rows.Count < 1 Then
            MessageBox.Show("No Report To Show.")
            Exit Sub
        End If
        SingleQuoteReplace(Me)
        Dim SqlValues As New System.Collections.Generic.List(Of Object)
        ' Each block sets SqlText for one report name. A "?" marker is bound by position from
        ' SqlValues, so values must be added in the order their markers appear in SqlText.
        If Me.Text = "OMS Employee Salary Sheet" Then
            SqlText = "exec spEmployeeSalary ?"
            ' SalaryOn items look like "<style 109 date> #<Remarks>", so the text before '#' is
            ' the date with its trailing space trimmed off.
            SqlValues.Add(ComboBoxSalaryOn.Text.Split("#")(0).Trim)
        End If
        If Me.Text = "OMS Employee Pay Slip" Then
            SqlText = "exec spEmployeeSalary ?"
            SqlValues.Add(ComboBoxSalaryOn.Text.Split("#")(0).Trim)
        End If
        If Me.Text = "OMS Employee Irregular Attendance" Then
            ' The dates are put into the text through implicit Date-to-String conversion, so the
            ' server must read the client's date format.
            SqlText = "exec [spEmployeeDailyAttendanceRecords] '" & FromDateTime & "','" & ToDateTime & "'"
        End If
        If Me.Text = "OMS Employee Leaves" Then
            ' Named arguments with fixed values. @Administrator=1 and @EntryBy='Support' are sent
            ' on every run.
            SqlText = "Exec Employee_spRecords @RecordName='OMS_EmployeeLeaveDetails', @DateFrom='" & FromDateTime & "', @DateTo='" & ToDateTime & "', @Administrator=1, @EntryBy='Support',@InvoiceNo='', @ID='', @ReceiptNumber=''"
        End If
        If Me.Text = "OMS Employee Job Card" Then
            ' If a department is chosen, this single-employee query is replaced by the department
            ' loop below.
            SqlText = "exec [spEmployeeDailyAttendanceRecords] '" & FromDateTime & "','" & ToDateTime & "',3,?"
            SqlValues.Add(ComboBoxEmployee.Text)
        End If
        If Me.Text = "OMS Employee Attendance" Then
            SqlText = "exec [spEmployeeTotalAttendanceAndSalarySetup] '" & FromDateTime & "','" & ToDateTime & "'"
        End If
        If Me.Text = "OMS Employee Allowance & Deduction" Then
            ' The parameter order for spEmployeeSalary here is from date, employee ID, then to
            ' date.
            SqlText = "exec [spEmployeeSalary] '" & FromDateTime & "',?,'" & ToDateTime & "'"
            SqlValues.Add(ComboBoxEmployee.Text)
        End If
        If Me.Text = "OMS Employee Payment History" Then
            SqlText = "select * from EmployeeSalary where SalaryOn>= '" & FromDateTime & "' and SalaryOn<='" & ToDateTime & "'"
        End If
        If Me.Text = "OMS Employee Daily Duty Roster" Then
            ' Roster items look like "<style 100 date>#<RosterType>". Text without '#' means no
            ' list item is selected.
            If ComboBoxRosterDate.Text.IndexOf("#") < 0 Then
                MessageBox.Show("No Roster Date Selected.")
                Exit Sub
            End If
            ' Part 0 is parsed back to a Date and put inline. Part 1, the roster type, is bound to
            ' the "?".
            SqlText = "exec spEmployeeRoster '" & CDate(ComboBoxRosterDate.Text.Split("#")(0)) & "',?"
            SqlValues.Add(ComboBoxRosterDate.Text.Split("#")(1))
        End If
        If Me.Text = "OMS Employee Education & Allegations" Then
            ' The same procedure feeds two reports, and only the .rpt loaded below differs between
            ' them.
            SqlText = "exec spActiveDutyMembers @ReportOption=1,@Active=1"
        End If
        If Me.Text = "OMS Employee Position Area Wise" Then
            SqlText = "exec spActiveDutyMembers @ReportOption=1,@Active=1"
        End If
        If Me.Text = "OMS USER Machine Access" Then
            SqlText = "exec [spUserLoginMachineRecords] '" & FromDateTime & "','" & ToDateTime & "',?"
            SqlValues.Add(ComboBoxEmployee.Text)
        End If
        If Me.Text = "OMS Deceased List" Then
            SqlText = "exec spEmployeeReports 'LisOfDeceasedMember','" & FromDateTime & "','" & ToDateTime & "',?"
            SqlValues.Add(ComboBoxEmployee.Text)
        End If

        ' With a department chosen, the Job Card rows are built per employee. This uses only
        ' employees of that department whose Members row has Status 'A', and it ignores
        ' ComboBoxEmployee.
        If Me.Text = "OMS Employee Job Card" And ComboBoxDepartment.Text <> "" Then
            SqlText = "select Distinct EmployeeID from EmployeeData inner join Members on EmployeeData.EmployeeID=Members.LoginName Where DepartmentName=? and [Status]='A'"
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            da.SelectCommand.Parameters.AddWithValue("?", ComboBoxDepartment.Text)
            If ds.Tables("DempartmentEmployees") IsNot Nothing Then
                ds.Tables("DempartmentEmployees").Clear()
            End If
            da.Fill(ds, "DempartmentEmployees")
            ' Exits with no message if the department has no matching employees.
            If ds.Tables("DempartmentEmployees").Rows.Count = 0 Then
                Exit Sub
            End If
            For I As Integer = 0 To ds.Tables("DempartmentEmployees").Rows.Count - 1
                ' The first employee's fill goes straight into Reports. Reset removes the old
                ' columns as well as the rows, so the table takes this procedure's column layout.
                If I = 0 Then
                    SqlText = "exec [spEmployeeDailyAttendanceRecords] '" & FromDateTime & "','" & ToDateTime & "',3,?"
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("?", ds.Tables("DempartmentEmployees").Rows(I).Item("EmployeeID").ToString())
                    If ds.Tables("Reports") IsNot Nothing Then
                        ds.Tables("Reports").Reset()
                    End If
                    da.Fill(ds, "Reports")
                Else
                    ' Each later employee is filled into TempFile and then appended to Reports by
                    ' ItemArray. This depends on the procedure returning the same columns in the
                    ' same order for every employee.
                    SqlText = "exec [spEmployeeDailyAttendanceRecords] '" & FromDateTime & "','" & ToDateTime & "',3,?"
                    da.SelectCommand = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand.Parameters.AddWithValue("?", ds.Tables("DempartmentEmployees").Rows(I).Item("EmployeeID").ToString())
                    If ds.Tables("TempFile") IsNot Nothing Then
                        ds.Tables("TempFile").Clear()
                    End If
                    da.Fill(ds, "TempFile")
                    For Each tempRow As DataRow In ds.Tables("TempFile").Rows
                        ds.Tables("Reports").Rows.Add(tempRow.ItemArray)
                    Next
                End If
            Next
        Else
            ' Path used for every other report and for a Job Card with no department.
            cmd = New OleDbCommand(SqlText, Conn)
            For Each SqlValue As Object In SqlValues
                cmd.Parameters.AddWithValue("?", SqlValue)
            Next
            da.SelectCommand = cmd
            ' Turns off constraint checking on the whole shared DataSet, so Fill does not raise
            ' constraint errors while loading rows.
            ds.EnforceConstraints = False
            ' Clear removes rows but keeps the columns from earlier fills. Fill adds any new
            ' columns, so Reports can carry extra columns from another report.
            If ds.Tables("Reports") IsNot Nothing Then
                ds.Tables("Reports").Clear()
            End If
            da.Fill(ds, "Reports")
            If ds.Tables("Reports").Rows.Count < 1 Then
                Me.Cursor = Cursors.Default
                MessageBox.Show("There is no record", "Belnelor")
                Exit Sub
            End If
        End If
        Try
            Dim rptDocument As New ReportDocument
            ' Nooffice returns True when the check fails or cannot run, and End then shuts down
            ' the whole application before any report is loaded.
            If Nooffice() Then End

            ' The .rpt file is chosen by the same Me.Text literals as the query, all from
            ' ResourcePath\Reports.
            If Me.Text = "OMS Employee Salary Sheet" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeSalarySheet.rpt")
            End If
            If Me.Text = "OMS Employee Pay Slip" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeSalaryPaySlip.rpt")
            End If
            If Me.Text = "OMS Employee Irregular Attendance" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeIrregularAttendance.rpt")
            End If
            If Me.Text = "OMS Employee Leaves" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeLeaves.rpt")

            End If
            If Me.Text = "OMS Employee Job Card" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeJobCard.rpt")

            End If
            If Me.Text = "OMS Employee Attendance" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeAttendance.rpt")
            End If
            If Me.Text = "OMS Employee Allowance & Deduction" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeAllowanceDeduction.rpt")
            End If
            If Me.Text = "OMS Employee Payment History" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeePaymentHistory.rpt")
            End If
            If Me.Text = "OMS Employee Daily Duty Roster" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeDailyDutyRoster.rpt")
            End If
            If Me.Text = "OMS Employee Education & Allegations" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeAllegations.rpt")
            End If
            If Me.Text = "OMS Employee Position Area Wise" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSEmployeeJobAreaDistribution.rpt")
            End If
            If Me.Text = "OMS USER Machine Access" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSUserLoginMachineRecords.rpt")

            End If
            If Me.Text = "OMS Deceased List" Then
                rptDocument.Load(ResourcePath + "\Reports\CrystalReportOMSDeceasedMemberList.rpt")
            End If

            ' The main report binds to Reports. This holds for the department Job Card too, which
            ' was built across several fills.
            rptDocument.SetDataSource(ds.Tables("Reports"))
            ' This report also has a subreport named "MemberAllegations" in its .rpt. Its rows
            ' come from a separate query limited to employees marked active=1.
            If Me.Text = "OMS Employee Education & Allegations" Then
                SqlText = "SELECT [MemberID],[AllegationDateTime],[AllegationType],[AllegationBy],[AllegationDescription] FROM [MemberAllegation] Where MemberID in (select distinct EmployeeID from employeedata where active=1)"
                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If ds.Tables("MemberAllegations") IsNot Nothing Then
                    ds.Tables("MemberAllegations").Clear()
                End If
                da.Fill(ds, "MemberAllegations")
                rptDocument.Subreports("MemberAllegations").SetDataSource(ds.Tables("MemberAllegations"))
            End If
            ' These four parameter names are set for every report. A loaded .rpt that lacks one
            ' raises an exception, and the Catch below shows its message.
            rptDocument.SetParameterValue("DateFrom", FromDateTime)
            rptDocument.SetParameterValue("DateTo", ToDateTime)
            rptDocument.SetParameterValue("Company", companyTitle)
            rptDocument.SetParameterValue("UserName", UserName)
            Dim ReportShow As New Report()
            ReportShow.CrystalReportViewer1.ReportSource = rptDocument
            ReportShow.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
            ReportShow.WindowState = System.Windows.Forms.FormWindowState.Maximized
            ' The viewer opens as a child of the same MDI parent as this form.
            ReportShow.MdiParent = Me.MdiParent
            ReportShow.Show()
            ' Reports is emptied once the viewer has been given the document, so the next run
            ' starts with no rows.
            ds.Tables("Reports").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Runs spCheckLicenseSecurity and returns False only when the first cell of the first row
    ''' equals 1. Any other value, an empty result or any exception returns True.
    ''' </summary>
    Private Function Nooffice() As Boolean
        Try
            SqlText = "exec spCheckLicenseSecurity"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If ds.Tables("LicenseSecurity") IsNot Nothing Then
                ds.Tables("LicenseSecurity").Clear()
            End If
            da.Fill(ds, "LicenseSecurity")
            Dim HRM As Boolean = True
            ' With no rows, Rows(0) throws, and the Catch turns that into True.
            If ds.Tables("LicenseSecurity").Rows(0).Item(0) = 1 Then
                HRM = False
            End If
            Return HRM
        Catch ex As Exception
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Load order matters: the department list, salary dates, employees and roster dates are filled
    ''' first, then the permitted reports go into the grid. Me.Text is then set to the first report,
    ''' and RedesignControls runs last to match the controls to it.
    ''' </summary>
    Private Sub Filter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Sets the from-time to midnight, so the default range starts at the beginning of the From
        ' day.
        DateTimePickerTimeFrom.Value = DateTime.Parse("00:00:00 AM")
        ' The Union adds an empty Name row, which gives a blank choice. A blank department makes
        ' the Job Card run for the single employee in ComboBoxEmployee.
        SqlText = "Select '' as Name Union select Name from Department"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("OfficeDepartments") IsNot Nothing Then
            ds.Tables("OfficeDepartments").Clear()
        End If
        da.Fill(ds, "OfficeDepartments")
        PopulateCombo(ComboBoxDepartment, ds, "OfficeDepartments", "Name")

        PopulateSalaryOn()
        PopulateEmployeeList()
        PopulateRosterDate()
        ' There are three tiers. Administrator sees every active Office Management report, Advance
        ' User sees those not marked 'Administrator', and everyone else sees only 'Normal User'
        ' reports.
        If UserType = "Administrator" Then
            SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' and ReportForModule='Office Management' order by ReportOrder"
        ElseIf UserType = "Advance User" Then
            SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor<>'Administrator' and ReportForModule='Office Management' order by ReportOrder"
        Else
            SqlText = "SELECT [ReportName],[ReportTitle],[ReportActive],[ReportOrder],[ReportForModule],[ReportVisiableFor] FROM [AlnoLiaReports] Where ReportActive='True' And ReportVisiableFor='Normal User' and ReportForModule='Office Management' order by ReportOrder"
        End If
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("OficeManagementReports") IsNot Nothing Then
            ds.Tables("OficeManagementReports").Clear()
        End If
        da.Fill(ds, "OficeManagementReports")
        If ds.Tables("OficeManagementReports").Rows.Count > 0 Then
            DataGridView1.Rows.Clear()
            With ds.Tables("OficeManagementReports")
                Dim i As Integer = 0
                For rowIndex As Integer = 0 To .Rows.Count - 1
                    ' A report gets a grid row only if its ReportName is found in
                    ' UserReportAccess. So i counts added grid rows apart from rowIndex, which
                    ' also counts the skipped ones.
                    If UserReportAccess.IndexOf(.Rows(rowIndex)("ReportName")) <> -1 Then
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("ReportName", i).Value = .Rows(rowIndex).Item("ReportName")
                        DataGridView1.Item("ReportTitle", i).Value = .Rows(rowIndex).Item("ReportTitle")
                        i = i + 1
                    End If
                Next
            End With
            If DataGridView1.Rows.Count > 0 Then
                ' Me.Text doubles as the key of the selected report. Every dispatch block and
                ' RedesignControls compare it against ReportName values from AlnoLiaReports, so
                ' those names must match these literals exactly.
                Me.Text = DataGridView1.Item("ReportName", 0).Value
            End If
        End If
        RedesignControls()
    End Sub
    ''' <summary>
    ''' All optional filters are hidden first, then only those the current report reads are shown.
    ''' For example, "OMS Employee Pay Slip" shows just the SalaryOn pair.
    ''' </summary>
    Private Sub RedesignControls()
        LabelSalaryOn.Visible = False
        ComboBoxSalaryOn.Visible = False
        LabelEmployee.Visible = False
        ComboBoxEmployee.Visible = False
        LabelRosterDate.Visible = False
        ComboBoxRosterDate.Visible = False
        If Me.Text = "OMS Employee Salary Sheet" Or Me.Text = "OMS Employee Pay Slip" Then
            LabelSalaryOn.Visible = True
            ComboBoxSalaryOn.Visible = True
        End If
        If Me.Text = "OMS Employee Job Card" Or Me.Text = "OMS Employee Allowance & Deduction" Or Me.Text = "OMS USER Machine Access" Then
            LabelEmployee.Visible = True
            ComboBoxEmployee.Visible = True
        End If
        If Me.Text = "OMS Employee Daily Duty Roster" Then
            LabelRosterDate.Visible = True
            ComboBoxRosterDate.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Each of the four date and time pickers refreshes both date-driven lists, and this also
    ''' recomputes FromDateTime and ToDateTime.
    ''' </summary>
    Private Sub DTPFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPFrom.ValueChanged
        PopulateRosterDate()
        PopulateSalaryOn()
    End Sub
    Private Sub DateTimePickerTimeFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerTimeFrom.ValueChanged
        PopulateRosterDate()
        PopulateSalaryOn()
    End Sub
    Private Sub DTPTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTPTo.ValueChanged
        PopulateRosterDate()
        PopulateSalaryOn()
    End Sub
    Private Sub DateTimePickerTimeTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePickerTimeTo.ValueChanged
        PopulateRosterDate()
        PopulateSalaryOn()
    End Sub
    Private Sub PopulateSalaryOn()
        ' Joins the date part of the date picker with the time part of the time picker and parses
        ' the result. For example, a From date with time picker 08:30:00 gives that day at
        ' 08:30:00.
        FromDateTime = CDate(DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString)
        ToDateTime = CDate(DTPTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString)
        ' Style 109 gives the full date and time text. " #" and Remarks are added so that
        ' ButtonShowReport_Click can split the date back out at '#'.
        SqlText = "Select Distinct convert(varchar(30),SalaryOn,109)+ ' #'+Remarks as SalaryOn from EmployeeSalary where SalaryOn between '" & FromDateTime & "' and '" & ToDateTime & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("SalaryOn") IsNot Nothing Then
            ds.Tables("SalaryOn").Clear()
        End If
        da.Fill(ds, "SalaryOn")
        ' With no rows in the range, PopulateComboV2 is not called, so the combo is left as it
        ' was.
        If ds.Tables("SalaryOn").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxSalaryOn, ds.Tables("SalaryOn"), "SalaryOn", "SalaryOn")
        End If
    End Sub
    Private Sub PopulateRosterDate()
        FromDateTime = CDate(DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString)
        ToDateTime = CDate(DTPTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString)
        ' Style 100 date text joined to RosterType with '#' and no space. ButtonShowReport_Click
        ' splits on that '#' and turns part 0 back into a Date.
        SqlText = "select convert(varchar(30),RosterDate,100) + '#'+RosterType as Roster from EmployeeDailyDutyRoster where RosterDate between '" & FromDateTime & "' and '" & ToDateTime & "'"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("RosterDate") IsNot Nothing Then
            ds.Tables("RosterDate").Clear()
        End If
        da.Fill(ds, "RosterDate")
        If ds.Tables("RosterDate").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxRosterDate, ds.Tables("RosterDate"), "Roster", "Roster")
        End If
    End Sub
    Private Sub PopulateEmployeeList()
        ' Every distinct EmployeeID in EmployeeData is listed, and no date range or status filter
        ' is applied.
        SqlText = "select distinct EmployeeID from EmployeeData"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("EmployeesFOM") IsNot Nothing Then
            ds.Tables("EmployeesFOM").Clear()
        End If
        da.Fill(ds, "EmployeesFOM")
        If ds.Tables("EmployeesFOM").Rows.Count > 0 Then
            PopulateComboV2(ComboBoxEmployee, ds.Tables("EmployeesFOM"), "EmployeeID", "EmployeeID")
        End If
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow.Index < 0 Then
            Exit Sub
        End If
        ' Selecting a grid row makes its ReportName the form text, and that text decides the
        ' query, the .rpt file and the visible filters.
        Me.Text = DataGridView1.Item("ReportName", DataGridView1.CurrentRow.Index).Value
        RedesignControls()


    End Sub
    ''' <summary>
    ''' "BN" sets Bengali label text, and any other value sets English.
    ''' </summary>
    Private Sub languageSettings(ByVal SystemLanguage As String)
        If SystemLanguage = "BN" Then
            LabelDateFrom.Text = "শুরু তারিখ"
            LabelDateTo.Text = "তারিখ পর্যন্ত"
            LabelSalaryOn.Text = "এন্ট্রি সময়"
            LabelEmployee.Text = "কর্মচারী"
            LabelRosterDate.Text = "রোস্টার তারিখ"
            ' Only Labels placed directly on the form are changed. Each call adds or subtracts 3
            ' points from the current size, so repeated calls add up.
            For Each ctrl As Label In Me.Controls.OfType(Of Label)()
                ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size + 3, ctrl.Font.Style, ctrl.Font.Unit)
            Next
        Else
            LabelDateFrom.Text = "Date From"
            LabelDateTo.Text = "Date To"
            LabelSalaryOn.Text = "Entry On"
            LabelEmployee.Text = "Employee"
            LabelRosterDate.Text = "Roster Date"
            For Each ctrl As Label In Me.Controls.OfType(Of Label)()
                ctrl.Font = New Font(ctrl.Font.Name, ctrl.Font.Size - 3, ctrl.Font.Style, ctrl.Font.Unit)
            Next
        End If
    End Sub
    Private Sub FilterInventoryManagement_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub
End Class
