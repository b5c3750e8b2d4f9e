Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>Office management: employee records, duty roster, reports of the office and other management.</summary>
Public Class OfficeTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        ' VB exposes WithEvents controls as properties, so the control is read with GetProperty,
        ' including non-public ones. A wrong name gives Nothing from GetProperty and fails on
        ' GetValue, and a wrong T fails the DirectCast.
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    Private Shared Sub Handler(ByVal form As Object, ByVal name As String)
        ' Runs a private event handler directly. The form itself is passed as sender, so a handler
        ' that reads sender sees the form and not the control.
        form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
    End Sub

    Private Shared Function LastReport() As ReportDocument
        ' Takes the most recently opened Report window and reads the ReportDocument its viewer
        ' holds. This happens before every Report window is closed, so the caller can still
        ' inspect the document's tables.
        Dim shown As Report = Application.OpenForms.OfType(Of Report)().Last()
        Dim document As ReportDocument = DirectCast(Part(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(shown, "CrystalReportViewer1").ReportSource, ReportDocument)
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        Return document
    End Function

    Private Shared Sub AddEmployee(ByVal form As EmployeeData, ByVal id As String, ByVal department As String, ByVal joined As Date)
        Part(Of ComboBox)(form, "ComboBoxEmployeeID").Text = id
        ' The ID's LostFocus handler runs right after the ID is typed, before the other fields,
        ' because it loads the member and, as the next assertion shows, fills the employee name
        ' label.
        Handler(form, "ComboBoxEmployeeID_LostFocus")
        Part(Of DateTimePicker)(form, "DateTimePickerJoiningDate").Value = joined
        Part(Of ComboBox)(form, "ComboBoxDepartmentName").Text = department
        Part(Of ComboBox)(form, "ComboBoxSectionName").Text = "Sewing"
        Part(Of ComboBox)(form, "ComboBoxHRStatus").Text = "Permanent"
        Part(Of ComboBox)(form, "ComboBoxJobID").Text = "J-" & id
        Part(Of CheckBox)(form, "CheckBoxActive").Checked = True
        ' Each save produces the two prompts seen in the message assertion: the add question
        ' first, then the saved notice.
        Part(Of Button)(form, "ButtonSave").PerformClick()
    End Sub

    <Fact>
    Public Sub EmployeesAreSavedFilteredRosteredAndUpdated()
        TestDatabase.Fresh()
        ' Only E1 and E2 are later saved as employees. M3 stays a member without an employee
        ' record, which the non-employee list relies on.
        TestDatabase.Scalar("insert into Members (LoginName, MemberName, Status) values ('E1', 'Rahim Uddin', 'A'), ('E2', 'Karim Ali', 'A'), ('M3', 'Salma Begum', 'A')")
        ' Opened as mainHRMIS's Edit Job Records does (MenuItemEmployeeEditJob_Click), without Main.
        Using prompts As New Prompts(DialogResult.Yes), form As New EmployeeData
            form.Show()
            AddEmployee(form, "E1", "Accounts", New Date(2020, 1, 1))
            Assert.Equal("Rahim Uddin", Part(Of Label)(form, "LabelEmployeeName").Text)
            AddEmployee(form, "E2", "Stores", New Date(2021, 3, 1))
            Assert.Equal({"Do you Want to add new record.", "Record saved properly.", "Do you Want to add new record.", "Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("Accounts", TestDatabase.Scalar("select MemberDepartment from Members where LoginName = 'E1'"))
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' This lambda reads the grid each time it is called, so it always reflects the grid's
            ' current contents. It skips the grid's blank new row and joins the EmployeeID cells
            ' with commas.
            Dim ids As Func(Of String) = Function() String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("EmployeeID").Value)))

            Part(Of ComboBox)(form, "ComboBoxFilterDepartment").Text = "Stores"
            ' The department filter runs through its handler, because setting Text alone does not
            ' raise SelectedIndexChanged. Only E2 is in Stores.
            Handler(form, "ComboBoxFilter_SelectedIndexChanged")
            Assert.Equal("E2", ids())
            Part(Of Button)(form, "ButtonShowAllNonEmployee").PerformClick()
            Assert.Equal("M3", ids())

            ' Both go on the morning roster of 1 May, which is found again.
            Part(Of Button)(form, "ButtonShowAllActiveEmployee").PerformClick()
            Assert.Equal("E1,E2", ids())
            ' The count label follows the shown list, two active employees here.
            Assert.Equal("2", Part(Of Label)(form, "LabelTotalMember").Text)
            ' Selecting every listed row is what puts both employees on the roster saved below.
            Handler(form, "LabelSelectAl_Click")
            Part(Of TextBox)(form, "TextBoxRosterType").Text = "Morning"
            Part(Of DateTimePicker)(form, "DateTimePickerRosterDate").Value = New Date(2026, 5, 1)
            Part(Of Button)(form, "ButtonSaveDutyRoster").PerformClick()
            ' The date is compared as stored text with a zero time, so the picker's date is saved
            ' without its time of day.
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from EmployeeDailyDutyRoster where RosterType = 'Morning' and RosterDate = '2026-05-01 00:00:00'"))
            ' The grid is first switched to another list so that the roster search demonstrably
            ' reloads it. The row's Checked cell then comes back ticked for a rostered employee.
            Part(Of Button)(form, "ButtonShowAllNonEmployee").PerformClick()
            Part(Of Button)(form, "ButtonSearchRoster").PerformClick()
            Assert.Equal("E1,E2", ids())
            Assert.True(CBool(grid("Checked", 1).Value))

            ' Lunch time for both; OT for E1 only, who is then the OT list.
            Part(Of DateTimePicker)(form, "DateTimePickerLunchTimeFrom").Value = New Date(2026, 1, 1, 13, 0, 0)
            Part(Of DateTimePicker)(form, "DateTimePickerLunchTimeTo").Value = New Date(2026, 1, 1, 14, 0, 0)
            Part(Of Button)(form, "ButtonUpdateLunchTime").PerformClick()
            ' Both rows match, because the lunch times go to every listed employee and not only to
            ' the selected ones; the LIKE patterns only look at the time part.
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from EmployeeData where LunchTimeFrom like '%13:00%' and LunchTimeTo like '%14:00%'"))
            ' Ticking the OT cell of row 0 (E1) marks the only row the OT update applies to, so E2
            ' keeps no OT hours.
            grid("OT", 0).Value = True
            Part(Of ComboBox)(form, "ComboBoxOTHour").Text = "3"
            Part(Of Button)(form, "ButtonUpdateOT").PerformClick()
            Part(Of Button)(form, "ButtonOTList").PerformClick()
            Assert.Equal("E1", ids())
            Assert.Equal(3L, TestDatabase.Scalar("select OTHour from EmployeeData where EmployeeID = 'E1'"))

            ' E1's record is looked up (edit mode), its job ID changed; every active one gets 14 sick days.
            Part(Of ComboBox)(form, "ComboBoxEmployeeID").Text = "E1"
            Handler(form, "ComboBoxEmployeeID_LostFocus")
            ' When an existing ID is looked up, the form enters edit mode. The joining date picker
            ' is hidden and the stored department is shown.
            Assert.False(Part(Of DateTimePicker)(form, "DateTimePickerJoiningDate").Visible)
            Assert.Equal("Accounts", Part(Of ComboBox)(form, "ComboBoxDepartmentName").Text)
            Part(Of ComboBox)(form, "ComboBoxNewJobID").Text = "J-9"
            Part(Of Button)(form, "ButtonUpdateJobID").PerformClick()
            Assert.Equal("J-9", TestDatabase.Scalar("select JobID from EmployeeData where EmployeeID = 'E1'"))
            Part(Of ComboBox)(form, "ComboBoxLA_Sick").Text = "14"
            Part(Of Button)(form, "ButtonLeaveAllocationForAll").PerformClick()
            ' Leave allocation "for all" writes the sick days to both active employees, whatever
            ' the grid selection.
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from EmployeeData where LA_Sick = '14'"))

            ' E1's card, then the salary setup opened on E1.
            Handler(form, "LabelUnselectAll_Click")
            Part(Of Button)(form, "ButtonEmployeeCard1").PerformClick()
            ' LastReport closes the card window, and the first table of its document holds the
            ' card row.
            Dim card As DataTable = LastReport().Tables(0)
            Assert.Equal("E1 Rahim Uddin J-9 Accounts", String.Join(" ", {"LoginName", "MemberName", "JobID", "DepartmentName"}.Select(Function(c) CStr(card.Rows(0)(c)))))
            ' The card's barcode field must be filled, since it is drawn from the member's ID.
            Assert.NotNull(card.Rows(0)("MemberIDBarcode"))
            Part(Of Button)(form, "ButtonSalarySetup").PerformClick()
            ' Salary setup opens as a separate form for the employee on screen. Single checks that
            ' exactly one such form is open.
            Dim setup As EmployeeSalarySetup = Application.OpenForms.OfType(Of EmployeeSalarySetup)().Single()
            Assert.Equal("Rahim Uddin", Part(Of Label)(setup, "LabelEmployeeName").Text)
            setup.Close()
        End Using
    End Sub

    ''' <summary>Runs a report's command as ButtonShowReport builds it (the licence check that follows its fill would end the program here).</summary>
    Private Shared Function Report(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        ' This reuses the module-wide cmd and da that the screens themselves use, so the test runs
        ' the command on the same connection the forms use.
        cmd = Conn.CreateCommand()
        cmd.CommandText = sql
        For Each value As Object In values
            ' Placeholders are positional: values bind in the order the "?" marks appear in the
            ' text, not by name.
            cmd.Parameters.AddWithValue("?", value)
        Next
        da.SelectCommand = cmd
        Dim result As New DataSet
        da.Fill(result, "Report")
        Return result.Tables("Report")
    End Function

    Private Shared Function Cells(ByVal table As DataTable, ByVal ParamArray columns() As String) As String
        ' Rows are joined by "|" and columns within a row by a space. Convert.ToString turns
        ' DBNull into "", which explains a trailing space: E2 has no salary setup, so its row
        ' reads "E2 1 0 ".
        Return String.Join("|", table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) Convert.ToString(r(c))))))
    End Function

    <Fact>
    Public Sub OfficeAndOtherReportsReturnTheRecords()
        TestDatabase.Fresh()
        ' LoginRecord = 1 makes the login below record the machine it came from. The report rows
        ' asserted later are built from these inserts.
        TestDatabase.Scalar("update AdminPage set LoginRecord = 1;" &
            "insert into Members (LoginName, MemberName, Status) values ('E1', 'Rahim Uddin', 'A'), ('E2', 'Karim Ali', 'A'), ('M9', 'Jamal Hossain', 'A');" &
            "insert into EmployeeData (EmployeeID, JobID, JoiningDateTime, EmployeePosition, DepartmentName, HRStatus, OfficeTimeFrom, OfficeTimeTo, OT, Active, LA_Sick, JobArea) values " &
            "('E1', 'J1', '2020-01-01 00:00:00', 'Officer', 'Accounts', 'Permanent', '2026-01-01 09:00:00', '2026-01-01 17:00:00', 1, 1, 14, 'Head Office'), ('E2', 'J2', '2021-01-01 00:00:00', 'Clerk', 'Stores', 'Permanent', '2026-01-01 09:00:00', '2026-01-01 17:00:00', 0, 1, 0, 'Store');" &
            "insert into EmployeeAttendance values ('E1', '2026-05-04', '2026-05-04 09:20:00', '2026-05-04 18:00:00'), ('E1', '2026-05-05', '2026-05-05 08:55:00', '2026-05-05 17:00:00'), ('E2', '2026-05-04', '2026-05-04 09:00:00', '2026-05-04 16:30:00');" &
            "insert into EmployeeDailyDutyRoster (RosterDate, RosterType, EmployeeID) values ('2026-05-04 00:00:00', 'Morning', 'E1'), ('2026-05-04 00:00:00', 'Morning', 'E2');" &
            "insert into EmployeeSalarySetup (EmployeeID, GrossSalary, BasicSalary, HouseRent, OtherAllowance, Tax) values ('E1', 20000, 12000, 6000, 500, 1000);" &
            "insert into EmployeeSalary (SalaryOn, Remarks, EmployeeID) values ('2026-05-31 00:00:00', 'May', 'E1');" &
            "insert into SALES (INVOICE_NUMBER, SALES_DATE, CustomerId, SALE_AMOUNT, TOTAL_AMOUNT, SALES_STATUS) values (1, '2026-05-10 10:00:00', 'M9', 500, 480, 'A'), (2, '2026-05-11 10:00:00', 'M9', 300, 300, 'A'), (3, '2026-05-12 10:00:00', 'M9', 900, 900, 'V');" &
            "insert into MembershipPayments (MemberID, ReceiptNo, PaymentOn, PaymentFor, Amount) values ('M9', '7', '2026-05-02 11:00:00', 'May', 300);" &
            "insert into CompanyFundIn (OwnerName, FundDate, Capital, VoucherNo) values ('Director A', '2026-05-03 12:00:00', 500000, 'V-1')")
        ' E1 logs in: with login records on, the machine is kept.
        Using prompts As New Prompts, login As New LogIn
            ' The user row lets E1 through login with entry allowed until a far date, and PC-7 as
            ' its computer access.
            TestDatabase.Scalar("insert into DBUSERS (USER_NAME, USER_PASSWORD, USER_TYPE, USER_SYSTEM_ENTRY_STATUS, USER_SYSTEM_ENTRY_TILL, USER_COMPUTER_ACCESS) values ('E1', 'e1', 'Normal User', 1, '2099-01-01', 'PC-7')")
            login.Show()
            Part(Of TextBox)(login, "txtUserName").Text = "E1"
            Part(Of TextBox)(login, "txtPassword").Text = "e1"
            Part(Of Button)(login, "ButtonLogin").PerformClick()
            ' A successful login opens the program's main form. It is closed here so that only the
            ' forms opened below remain.
            Application.OpenForms.OfType(Of ERPForm)().ToList().ForEach(Sub(f) f.Close())
        End Using
        ' The recorded login time is moved inside the report range so the login machine report
        ' finds it.
        TestDatabase.Scalar("update UserLoginRecords set LoginOn = '2026-05-06 08:00:00'")
        UserName = "admin"
        ' UserName and UserType are reset so the report forms run as the administrator.
        UserType = "Administrator"

        Using prompts As New Prompts, form As New FilterOfficeManagement
            form.Show()
            Part(Of DateTimePicker)(form, "DTPFrom").Value = New Date(2026, 5, 1)
            Part(Of DateTimePicker)(form, "DTPTo").Value = New Date(2026, 5, 31)
            Part(Of DateTimePicker)(form, "DateTimePickerTimeTo").Value = New Date(2026, 5, 31, 23, 59, 59)
            ' The form builds these private range strings from its pickers. Reading them after the
            ' pickers are set gives the exact text the form would put into its report commands.
            Dim f As String = CStr(form.GetType().GetField("FromDateTime", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form))
            Dim t As String = CStr(form.GetType().GetField("ToDateTime", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form))
            ' E1 arrives at 09:20 against a 09:00 start, so 20 minutes late, and leaves at 18:00
            ' against 17:00, so 1 OT hour. E2 leaves at 16:30, so 30 minutes early.
            Assert.Equal("E1 2026-05-04 20 0 1|E2 2026-05-04 0 30 0", Cells(Report("exec [spEmployeeDailyAttendanceRecords] '" & f & "','" & t & "'"), "EmployeeID", "AttendanceDate", "LateMinutes", "EarlyLeaveMinutes", "OTHours"))
            ' With option 3 and an employee, the procedure lists each day. Worked hours come from
            ' in and out times: 09:20 to 18:00 is 8 h 40 min, giving 8.67, and 08:55 to 17:00 is 8
            ' h 5 min, giving 8.08.
            Assert.Equal("2026-05-04 09:20:00 18:00:00 8.67|2026-05-05 08:55:00 17:00:00 8.08", Cells(Report("exec [spEmployeeDailyAttendanceRecords] '" & f & "','" & t & "',3,?", "E1"), "AttendanceDate", "InTime", "OutTime", "WorkedHours"))
            ' E1 is present on two days and late on one of them; only E1 has a salary setup, so
            ' only E1 has a gross salary.
            Assert.Equal("E1 2 1 20000|E2 1 0 ", Cells(Report("exec [spEmployeeTotalAttendanceAndSalarySetup] '" & f & "','" & t & "'"), "EmployeeID", "PresentDays", "LateDays", "GrossSalary"))
            Assert.Equal("E1 Sick 14", Cells(Report("Exec Employee_spRecords @RecordName='OMS_EmployeeLeaveDetails', @DateFrom='" & f & "', @DateTo='" & t & "', @Administrator=1, @EntryBy='Support',@InvoiceNo='', @ID='', @ReceiptNumber=''"), "EmployeeID", "LeaveType", "LeaveAllocated"))
            ' The roster and salary lists the form fills for the range, passed back as the report does.
            Dim roster As String = Part(Of ComboBox)(form, "ComboBoxRosterDate").Text
            ' The roster combo's text holds a date and a roster type separated by "#". The date is
            ' converted back and the type is passed as a parameter.
            Assert.Equal("E1 Rahim Uddin Accounts|E2 Karim Ali Stores", Cells(Report("exec spEmployeeRoster '" & CDate(roster.Split("#")(0)) & "',?", roster.Split("#")(1)), "EmployeeID", "EmployeeName", "DepartmentName"))
            Dim salaryOn As String = Part(Of ComboBox)(form, "ComboBoxSalaryOn").Text.Split("#")(0).Trim
            ' Net payable is 20000 gross plus 500 other allowance less 1000 tax, which gives
            ' 19500.
            Assert.Equal("E1 May 20000 19500", Cells(Report("exec spEmployeeSalary ?", salaryOn), "EmployeeID", "Remarks", "GrossSalary", "NetPayable"))
            Assert.Equal("E1 500 1000", Cells(Report("exec [spEmployeeSalary] '" & f & "',?,'" & t & "'", "E1"), "EmployeeID", "OtherAllowances", "Deductions"))
            Assert.Equal("E1 Officer Head Office|E2 Clerk Store", Cells(Report("exec spActiveDutyMembers @ReportOption=1,@Active=1"), "EmployeeID", "EmployeePosition", "JobArea"))
            ' M9 becomes deceased with a status date inside the range, which the deceased members
            ' report then lists.
            TestDatabase.Scalar("insert into MemberStatus values ('D', 'Deceased'); update Members set Status = 'D', StatusDate = '2026-05-20 00:00:00' where LoginName = 'M9'")
            Assert.Equal("M9 Jamal Hossain Deceased", Cells(Report("exec spEmployeeReports 'LisOfDeceasedMember','" & f & "','" & t & "',?", ""), "LoginName", "MemberName", "StatusDescription"))
            Assert.Equal("E1 Rahim Uddin PC-7", Cells(Report("exec [spUserLoginMachineRecords] '" & f & "','" & t & "',?", "E1"), "UserName", "MemberName", "ComputerAccess"))
            ' None of these report commands raised a prompt.
            Assert.Empty(prompts.Messages)
        End Using
        ' POS member utilization (SalesLotWise): the void sale is left out.
        Assert.Equal("M9 Jamal Hossain 2 780", Cells(Report("Exec Employee_spRecords @RecordName='OMS_MemberUtilizationReport', @DateFrom='" & New Date(2026, 5, 1) & "', @DateTo='" & New Date(2026, 5, 31, 23, 59, 59) & "', @Administrator=1, @EntryBy='', @InvoiceNo='', @ID='', @ReceiptNumber=''"), "MemberID", "MemberName", "Invoices", "TotalAmount"))

        ' Others > Reports runs no licence check: each report is shown.
        Using prompts As New Prompts, form As New FilterOtherManagement
            form.Show()
            Part(Of DateTimePicker)(form, "DTPFrom").Value = New Date(2026, 5, 1)
            Part(Of DateTimePicker)(form, "DTPTo").Value = New Date(2026, 5, 31)
            For Each name As String In {"OtherManagement Members Payments", "OtherManagement Company Fund In"}
                ' FilterOtherManagement chooses its report from the form's caption, so the loop
                ' sets Text before each click.
                form.Text = name
                Part(Of Button)(form, "ButtonShowReport").PerformClick()
                Dim rows As DataTable = LastReport().Tables(0)
                ' The caption selects both the expected text and the columns that are compared.
                Assert.Equal(If(name.EndsWith("Payments"), "M9 Jamal Hossain 300", "Director A 500000 V-1"), If(name.EndsWith("Payments"), Cells(rows, "MemberID", "MemberName", "Amount"), Cells(rows, "OwnerName", "Capital", "VoucherNo")))
            Next
            Assert.Empty(prompts.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AccountStatusShowsReceiptsAndPaymentsOfTheModule()
        TestDatabase.Fresh()
        ' One fund-in falls before the range and one inside it. Bill 2 has BillStatus 0, which
        ' keeps it out of the payments.
        TestDatabase.Scalar("insert into CompanyFundIn (OwnerName, FundDate, Capital, EntryBy) values ('Director A', '2026-04-20 12:00:00', 1000, 'admin'), ('Director B', '2026-05-03 12:00:00', 5000, 'admin');" &
            "insert into BudgetBill (BillNo, BillDate, BillFor, NetAmount, BillStatus, EntryBy) values ('1', '2026-05-10 00:00:00', 'Cleaning', 1200, 1, 'admin'), ('2', '2026-05-11 00:00:00', 'Void one', 800, 0, 'admin')")
        ' Opened as mainHRMIS's account status of the office does (TextBoxModule "HR").
        Using prompts As New Prompts, form As New AlnoLiaAccountStatus
            ' The module text is set before Show so that the form's loading already uses it.
            Part(Of TextBox)(form, "TextBoxModule").Text = "HR"
            form.Show()
            Part(Of DateTimePicker)(form, "DateTimePickerDateFrom").Value = New Date(2026, 5, 1)
            Part(Of DateTimePicker)(form, "DateTimePickerDateTo").Value = New Date(2026, 5, 31)
            Part(Of Button)(form, "ButtonReceiptPayment").PerformClick()
            ' Receipts total 5000 (only Director B's fund in the range) and payments 1200 (only
            ' the active bill).
            Assert.Equal("5000 1200", Part(Of TextBox)(form, "TextBoxTotalAmount1").Text & " " & Part(Of TextBox)(form, "TextBoxTotalAmount2").Text)
            Assert.Equal("Fund In Director B", Part(Of DataGridView)(form, "DataGridView1")("AccountName1", 0).Value)
            Assert.Empty(prompts.Messages)
        End Using
        ' The procedure's first DebitAmount equals the 1000 fund-in dated before the range begins.
        Assert.Equal("1000", Cells(Report("exec [spAlnoLiaAccountsReceiptPayments] ?,?,?", New Date(2026, 5, 1), New Date(2026, 5, 31), "HR"), "DebitAmount").Split("|"c)(0))
    End Sub

    <Fact>
    Public Sub EmployeeRecordsNeedAnIDANewJoiningTimeAndARosterType()
        TestDatabase.Fresh()
        Using prompts As New Prompts(DialogResult.Yes), form As New EmployeeData
            form.Show()
            ' Saving with no ID gives only the first expected message and writes nothing.
            Part(Of Button)(form, "ButtonSave").PerformClick()
            AddEmployee(form, "E7", "Accounts", New Date(2022, 2, 1))
            ' Still adding: the same ID and joining time again is refused.
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Part(Of Button)(form, "ButtonSaveDutyRoster").PerformClick()
            ' DoEvents lets any pending prompt be shown before the messages are compared.
            Application.DoEvents()
            Assert.Equal({"Provide Employee ID", "Do you Want to add new record.", "Record saved properly.", "Change Joining Date or time", "Provide Roster Type"}, prompts.Messages.ToArray())
        End Using
        ' The refused save leaves exactly one employee row.
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from EmployeeData"))
    End Sub
End Class
