Imports System.Reflection

''' <summary>HRM: an employee's salary structure is set up on EmployeeSalarySetup and saved.</summary>
Public Class SalarySetupTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ASalaryStructureIsSaved()
        TestDatabase.Fresh()
        ' The heads feed the allowance and deduction captions checked below. E1 and E2 are active
        ' with member names, and a single active auto-calculation rule is offered.
        TestDatabase.Scalar("update DefaultSettingOMS set OtherAllowanceHead = 'Mobile', OtherDeductionHead = 'Canteen';" &
            "insert into Members (LoginName, MemberName) values ('E1', 'Rahim Uddin'), ('E2', 'Karim Ali');" &
            "insert into EmployeeData (EmployeeID, JobID, JoiningDateTime, HRStatus, EmployeePosition, DepartmentName, Active) values ('E1', 'J1', '2020-01-01', 'Permanent', 'Officer', 'Accounts', 1), ('E2', 'J2', '2020-01-01', 'Permanent', 'Clerk', 'Stores', 1);" &
            "insert into EmployeeSalaryAutoCalculationSetting (SalaryAutoCalculation, Active, SalaryAutoCalculationName) values ('B60H30M6T4', 1, 'Basic 60%')")
        ' Opened as Main's Settings > HRM > Salary Setup does (MenuItemSettingHRMSalarySetup_Click), without Main.
        Using prompts As New Prompts(DialogResult.Yes), form As New EmployeeSalarySetup
            form.Show()
            Application.DoEvents()
            ' The caption comes from DefaultSettingOMS.OtherAllowanceHead, not from a fixed text.
            Assert.Equal("Mobile", Part(Of Label)(form, "LabelOtherAllowance").Text)
            ' The combo is bound to rows, so each item is a DataRowView and its ID is read from
            ' the EmployeeID column.
            Assert.Contains("E1", Part(Of ComboBox)(form, "ComboBoxEmployeeID").Items.Cast(Of DataRowView).Select(Function(r) CStr(r("EmployeeID"))))
            ' Load already shows E1; the user clears the ID and types it, which looks the employee up.
            Part(Of ComboBox)(form, "ComboBoxEmployeeID").Text = ""
            ' Going through an empty text guarantees a real change to E1; assigning the text
            ' already shown would raise no change.
            Part(Of ComboBox)(form, "ComboBoxEmployeeID").Text = "E1"
            Assert.Equal("Rahim Uddin", Part(Of Label)(form, "LabelEmployeeName").Text)
            Part(Of ComboBox)(form, "ComboBoxAutoCalculation").Text = "B60H30M6T4"
            ' Entering the gross lets the selected rule split it into its parts.
            Part(Of TextBox)(form, "TextBoxGrossSalaryEntry").Text = "20000"
            ' For a 20000 gross: basic 12000 (60%), house rent 6000 (30%), conveyance 800 (4%) and
            ' medical 1200 (6%). These parts add back to 20000.
            Assert.Equal("12000 6000 800 1200 20000", String.Join(" ", {"BasicSalary", "HouseRent", "ConvAllowance", "MedicalAllowance", "GrossSalary"}.Select(Function(n) Part(Of TextBox)(form, "TextBox" & n).Text)))
            Part(Of TextBox)(form, "TextBoxOtherAllowance").Text = "300"
            Part(Of TextBox)(form, "TextBoxOtherDeduction").Text = "150"
            Part(Of TextBox)(form, "TextBoxOTRate").Text = "115.38"
            ' Prompts answers Yes to any confirmation; the only message expected afterwards is the
            ' save notice.
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Record saved properly."}, prompts.Messages.ToArray())
            ' FoodAllowance is stored as 0 though it was never entered, and the OT rate keeps both
            ' of its decimals.
            Assert.Equal("E1 12000 6000 800 1200 0 300 150 115.38 20000 B60H30M6T4", TestDatabase.Scalar("select EmployeeID || ' ' || BasicSalary || ' ' || HouseRent || ' ' || ConvAllowance || ' ' || MedicalAllowance || ' ' || FoodAllowance || ' ' || OtherAllowance || ' ' || OtherDeduction || ' ' || OTRate || ' ' || GrossSalary || ' ' || AutoCalculation from EmployeeSalarySetup"))
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' After the save, the grid lists the setup together with the employee's name and
            ' position.
            Assert.Equal("E1 Rahim Uddin Officer 20000", list("EmployeeID", 0).Value & " " & list("EmployeeName", 0).Value & " " & list("EmployeePosition", 0).Value & " " & list("GrossSalary", 0).Value)
            ' An employee with no setup yet shows empty boxes, not E1's figures to be saved as E2's.
            Part(Of ComboBox)(form, "ComboBoxEmployeeID").Text = "E2"
            ' Three empty boxes joined by single spaces produce exactly two spaces.
            Assert.Equal("  ", Part(Of TextBox)(form, "TextBoxBasicSalary").Text & " " & Part(Of TextBox)(form, "TextBoxOtherAllowance").Text & " " & Part(Of TextBox)(form, "TextBoxOTRate").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SalarySetupsAreInsertedByHRStatusAndByPosition()
        TestDatabase.Fresh()
        ' E4 is inactive and E3 is Casual. The gross salaries come from EmployeeData, not from a
        ' text box.
        TestDatabase.Scalar("insert into EmployeeData (EmployeeID, JoiningDateTime, HRStatus, EmployeePosition, GrossSalary, Active) values " &
            "('E1', '2020-01-01', 'Permanent', 'Officer', 20000, 1), ('E2', '2020-01-01', 'Permanent', 'Clerk', 10000, 1), ('E3', '2020-01-01', 'Casual', 'Driver', 5000, 1), ('E4', '2020-01-01', 'Permanent', 'Clerk', 9000, 0);" &
            "insert into EmployeeSalaryAutoCalculationSetting (SalaryAutoCalculation, Active, SalaryAutoCalculationName) values ('B60H30M6T4', 1, 'Basic 60%')")
        Using prompts As New Prompts(DialogResult.Yes), form As New EmployeeSalarySetup
            form.Show()
            Application.DoEvents()
            ' The rule and the OT rate set here apply to every bulk insert that follows.
            Part(Of ComboBox)(form, "ComboBoxAutoCalculationRule").Text = "B60H30M6T4"
            Part(Of TextBox)(form, "TextBoxOTRate").Text = "50"
            Part(Of ComboBox)(form, "ComboBoxHRStatus").Text = "Permanent"
            ' Covers active Permanent staff: E1 and E2, so the prompt counts 2. E4 is left out as
            ' inactive.
            Part(Of Button)(form, "ButtonHRStatusWiseInsert").PerformClick()
            Part(Of ComboBox)(form, "ComboBoxEmployeePosition").Text = "Driver"
            ' The Driver position picks E3 alone, even though its status is Casual.
            Part(Of Button)(form, "ButtonPositionWiseInsert").PerformClick()
            ' Nobody of that status is left without a setup.
            Part(Of Button)(form, "ButtonHRStatusWiseInsert").PerformClick()
            Application.DoEvents()
            ' Each bulk insert first asks for confirmation with its count. The third finds nobody
            ' left without a setup, so it reports that instead of asking.
            Assert.Equal({"Insert salary setup for 2 employee(s)?", "Record saved properly.", "Insert salary setup for 1 employee(s)?", "Record saved properly.", "There is no employee."}, prompts.Messages.ToArray())
        End Using
        ' Each gross is split as in the single setup: 20000 gives 12000 and 6000, 10000 gives 6000
        ' and 3000, and 5000 gives 3000 and 1500, all with OT rate 50. The subquery orders by ID,
        ' so group_concat joins the rows in that order.
        Assert.Equal("E1 12000 6000 20000 50,E2 6000 3000 10000 50,E3 3000 1500 5000 50", TestDatabase.Scalar("select group_concat(EmployeeID || ' ' || BasicSalary || ' ' || HouseRent || ' ' || GrossSalary || ' ' || OTRate, ',') from (select * from EmployeeSalarySetup order by EmployeeID)"))
    End Sub
End Class
