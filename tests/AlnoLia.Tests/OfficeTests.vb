Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>Office management: employee records, duty roster, reports of the office and other management.</summary>
Public Class OfficeTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    Private Shared Sub Handler(ByVal form As Object, ByVal name As String)
        form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
    End Sub

    Private Shared Function LastReport() As ReportDocument
        Dim shown As Report = Application.OpenForms.OfType(Of Report)().Last()
        Dim document As ReportDocument = DirectCast(Part(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(shown, "CrystalReportViewer1").ReportSource, ReportDocument)
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        Return document
    End Function

    Private Shared Sub AddEmployee(ByVal form As EmployeeData, ByVal id As String, ByVal department As String, ByVal joined As Date)
        Part(Of ComboBox)(form, "ComboBoxEmployeeID").Text = id
        Handler(form, "ComboBoxEmployeeID_LostFocus")
        Part(Of DateTimePicker)(form, "DateTimePickerJoiningDate").Value = joined
        Part(Of ComboBox)(form, "ComboBoxDepartmentName").Text = department
        Part(Of ComboBox)(form, "ComboBoxSectionName").Text = "Sewing"
        Part(Of ComboBox)(form, "ComboBoxHRStatus").Text = "Permanent"
        Part(Of ComboBox)(form, "ComboBoxJobID").Text = "J-" & id
        Part(Of CheckBox)(form, "CheckBoxActive").Checked = True
        Part(Of Button)(form, "ButtonSave").PerformClick()
    End Sub

    <Fact>
    Public Sub EmployeesAreSavedFilteredRosteredAndUpdated()
        TestDatabase.Fresh()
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
            Dim ids As Func(Of String) = Function() String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("EmployeeID").Value)))

            Part(Of ComboBox)(form, "ComboBoxFilterDepartment").Text = "Stores"
            Handler(form, "ComboBoxFilter_SelectedIndexChanged")
            Assert.Equal("E2", ids())
            Part(Of Button)(form, "ButtonShowAllNonEmployee").PerformClick()
            Assert.Equal("M3", ids())

            ' Both go on the morning roster of 1 May, which is found again.
            Part(Of Button)(form, "ButtonShowAllActiveEmployee").PerformClick()
            Assert.Equal("E1,E2", ids())
            Assert.Equal("2", Part(Of Label)(form, "LabelTotalMember").Text)
            Handler(form, "LabelSelectAl_Click")
            Part(Of TextBox)(form, "TextBoxRosterType").Text = "Morning"
            Part(Of DateTimePicker)(form, "DateTimePickerRosterDate").Value = New Date(2026, 5, 1)
            Part(Of Button)(form, "ButtonSaveDutyRoster").PerformClick()
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from EmployeeDailyDutyRoster where RosterType = 'Morning' and RosterDate = '2026-05-01 00:00:00'"))
            Part(Of Button)(form, "ButtonShowAllNonEmployee").PerformClick()
            Part(Of Button)(form, "ButtonSearchRoster").PerformClick()
            Assert.Equal("E1,E2", ids())
            Assert.True(CBool(grid("Checked", 1).Value))

            ' Lunch time for both; OT for E1 only, who is then the OT list.
            Part(Of DateTimePicker)(form, "DateTimePickerLunchTimeFrom").Value = New Date(2026, 1, 1, 13, 0, 0)
            Part(Of DateTimePicker)(form, "DateTimePickerLunchTimeTo").Value = New Date(2026, 1, 1, 14, 0, 0)
            Part(Of Button)(form, "ButtonUpdateLunchTime").PerformClick()
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from EmployeeData where LunchTimeFrom like '%13:00%' and LunchTimeTo like '%14:00%'"))
            grid("OT", 0).Value = True
            Part(Of ComboBox)(form, "ComboBoxOTHour").Text = "3"
            Part(Of Button)(form, "ButtonUpdateOT").PerformClick()
            Part(Of Button)(form, "ButtonOTList").PerformClick()
            Assert.Equal("E1", ids())
            Assert.Equal(3L, TestDatabase.Scalar("select OTHour from EmployeeData where EmployeeID = 'E1'"))

            ' E1's record is looked up (edit mode), its job ID changed; every active one gets 14 sick days.
            Part(Of ComboBox)(form, "ComboBoxEmployeeID").Text = "E1"
            Handler(form, "ComboBoxEmployeeID_LostFocus")
            Assert.False(Part(Of DateTimePicker)(form, "DateTimePickerJoiningDate").Visible)
            Assert.Equal("Accounts", Part(Of ComboBox)(form, "ComboBoxDepartmentName").Text)
            Part(Of ComboBox)(form, "ComboBoxNewJobID").Text = "J-9"
            Part(Of Button)(form, "ButtonUpdateJobID").PerformClick()
            Assert.Equal("J-9", TestDatabase.Scalar("select JobID from EmployeeData where EmployeeID = 'E1'"))
            Part(Of ComboBox)(form, "ComboBoxLA_Sick").Text = "14"
            Part(Of Button)(form, "ButtonLeaveAllocationForAll").PerformClick()
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from EmployeeData where LA_Sick = '14'"))

            ' E1's card, then the salary setup opened on E1.
            Handler(form, "LabelUnselectAll_Click")
            Part(Of Button)(form, "ButtonEmployeeCard1").PerformClick()
            Dim card As DataTable = LastReport().Tables(0)
            Assert.Equal("E1 Rahim Uddin J-9 Accounts", String.Join(" ", {"LoginName", "MemberName", "JobID", "DepartmentName"}.Select(Function(c) CStr(card.Rows(0)(c)))))
            Assert.NotNull(card.Rows(0)("MemberIDBarcode"))
            Part(Of Button)(form, "ButtonSalarySetup").PerformClick()
            Dim setup As EmployeeSalarySetup = Application.OpenForms.OfType(Of EmployeeSalarySetup)().Single()
            Assert.Equal("Rahim Uddin", Part(Of Label)(setup, "LabelEmployeeName").Text)
            setup.Close()
        End Using
    End Sub
End Class
