Imports System.IO
Imports System.Reflection

''' <summary>Pathology test definition: lab tests are defined on PMS_TestSetup with their report, offered as services, billed at the desk and reported.</summary>
Public Class TestSetupTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        ' Reads a form's designer control by name through reflection, whether or not it is public.
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub TwoLabTestsOfAReportAreDefinedBilledAndReported()
        TestDatabase.Fresh()
        ' CreateDirectory does nothing when the folder already exists, so reruns do not fail here.
        Directory.CreateDirectory("D:/Belnelor/ERPReports/PatientReports")
        ' Two active reports and one department, all in Lab. The grids list them in that order.
        TestDatabase.Scalar("insert into TestReports (Code, Name, ReportActive, Department) values ('R1', 'Biochemistry', 1, 'Lab'), ('R2', 'Serology', 1, 'Lab'); insert into Department (Code, Name, Description, Active) values ('01', 'Lab', 'Pathology lab', 1)")
        ' Opened as Main's PMS settings "Test" item does, without Main as MDI parent: urea saved first, shown second.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestSetup
            form.Show()
            Dim reports As DataGridView = Part(Of DataGridView)(form, "DataGridView2"), departments As DataGridView = Part(Of DataGridView)(form, "DataGridView3")
            Assert.Equal("R1 Biochemistry|R2 Serology|01 Lab", reports("CodeReport", 0).Value & " " & reports("NameReport", 0).Value & "|" & reports("CodeReport", 1).Value & " " & reports("NameReport", 1).Value & "|" & departments("DepartmentCode", 0).Value & " " & departments("DepartmentName", 0).Value)
            ' Only the first report, the department and Monday are ticked. These settings stay on
            ' the form for both tests in the loop.
            reports("SelectItem", 0).Value = True
            departments("DepartmentSelect", 0).Value = True
            Part(Of CheckBox)(form, "CheckBoxMonday").Checked = True
            ' Each array holds code, title, fee, normal range and display order. Every pass saves
            ' the test and then offers it as a service.
            For Each Test As String() In {({"U1", "Urea", "250", "2.5 - 7.1", "2"}), ({"G1", "Blood Glucose", "300", "3.9 - 5.6", "1"})}
                Part(Of TextBox)(form, "TextBoxCode").Text = Test(0)
                Part(Of TextBox)(form, "TextBoxTestTitle").Text = Test(1)
                Part(Of ComboBox)(form, "ComboBoxTestType").Text = "Biochemistry"
                Part(Of TextBox)(form, "TextBoxTestFee").Text = Test(2)
                Part(Of RichTextBox)(form, "RichTextBoxTestUnit").Text = "mmol/L"
                Part(Of TextBox)(form, "TextBoxNormalRange").Text = Test(3)
                Part(Of TextBox)(form, "TextBoxTestDisplayOrder").Text = Test(4)
                Part(Of TextBox)(form, "TextBoxMaxTestPerDay").Text = "5"
                Part(Of Button)(form, "btnSave").PerformClick()
                Part(Of Button)(form, "ButtonTestInServices").PerformClick()
            Next
            Application.DoEvents()
            ' Only the first four prompts are checked: the first test's save and service
            ' confirmations.
            Assert.Equal({"Do you want to save?", "Saved", "Do you want to add the test in services?", "Saved"}, prompts.Messages.Take(4).ToArray())
            ' Ordered by TEST_CODE, so G1 comes before U1. Both carry R1 and Lab, with display
            ' orders 1 and 2.
            Assert.Equal("Blood Glucose Biochemistry 300 mmol/L 3.9 - 5.6 R1 Lab 1 2|Urea Biochemistry 250 mmol/L 2.5 - 7.1 R1 Lab 2 2", TestDatabase.Scalar("select group_concat(TEST_TITLE || ' ' || TEST_TYPE || ' ' || TEST_FEE || ' ' || TEST_UNIT || ' ' || TEST_NORMAL_RANGE || ' ' || TEST_REPORTS || ' ' || TEST_DEPARTMENTS || ' ' || TestDisplayOrder || ' ' || TEST_AVAILALE_DAYS, '|') from (select * from TestSetup order by TEST_CODE)"))
            ' Offered every day, with no RF and the test's own daily maximum.
            Assert.Equal("G1 Blood Glucose 300 T 1234567 0 5 1|U1 Urea 250 T 1234567 0 5 1", TestDatabase.Scalar("select group_concat(ServiceCode || ' ' || ServiceTitle || ' ' || ServiceFee || ' ' || ServiceType || ' ' || ServiceAvailableDays || ' ' || RF || ' ' || ServiceMaxLimitPerDay || ' ' || ReportAfterDays, '|') from (select * from ServiceSetup order by ServiceCode)"))
        End Using
        ' Opened on the test as PMS_TestReportGenerate3's "EditTest" does: the grid lists it, and its row brings it back with its report and department ticked.
        Using again As New PMS_TestSetup With {.Checker = 2, .pTestCode = "G1"}
            again.Show()
            Assert.Equal("G1", Part(Of TextBox)(again, "TextBoxCode").Text)
            Assert.Contains("Biochemistry", Part(Of ComboBox)(again, "ComboBoxTestType").Items.Cast(Of Object).Select(Function(i) i.ToString()))
            Dim list As DataGridView = Part(Of DataGridView)(again, "DataGridView1")
            ' The row is found by its Code value, not by its position.
            Dim row As Integer = list.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Code").Value = "G1").Index
            ' CellClick is invoked by reflection for column 0 of that row, as a click would.
            again.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(again, {list, New DataGridViewCellEventArgs(0, row)})
            Assert.Equal("Blood Glucose 3.9 - 5.6 1", Part(Of TextBox)(again, "TextBoxTestTitle").Text & " " & Part(Of TextBox)(again, "TextBoxNormalRange").Text & " " & Part(Of TextBox)(again, "TextBoxTestDisplayOrder").Text)
            ' Expected: R1 ticked, R2 not, Lab ticked, Monday ticked, Sunday not.
            Assert.Equal({True, False, True, True, False}, {Part(Of DataGridView)(again, "DataGridView2")("SelectItem", 0).Value, Part(Of DataGridView)(again, "DataGridView2")("SelectItem", 1).Value, Part(Of DataGridView)(again, "DataGridView3")("DepartmentSelect", 0).Value, Part(Of CheckBox)(again, "CheckBoxMonday").Checked, Part(Of CheckBox)(again, "CheckBoxSunday").Checked})
        End Using
        ' The registration desk bills both tests.
        Dim track As String = Now.ToString("yy") & "000001"
        Using prompts As New Prompts(DialogResult.Yes), desk As New PMS_AppointmentSinglePage
            RegistrationTests.LoadRegistration(desk)
            RegistrationTests.FillPatient(desk, "Rina Das")
            RegistrationTests.PickService(desk, "Blood Glucose # Charge: 300")
            RegistrationTests.PickService(desk, "Urea # Charge: 250")
            ' 550 covers both fees: 300 + 250.
            Part(Of TextBox)(desk, "TextBoxReceivedAmount").Text = "550"
            RegistrationTests.Run(desk, "SetServiceTypePaymentAmount")
            RegistrationTests.Run(desk, "ButtonAddNew_Click")
            Assert.Equal({"Do you want to Save?"}, prompts.Messages)
            Assert.Equal(track, Part(Of TextBox)(desk, "TextBoxLastTrackNumber").Text)
            ' A second patient the same day: one of five glucose tests is taken, so it is billed.
            RegistrationTests.FillPatient(desk, "Mita Roy")
            RegistrationTests.PickService(desk, "Blood Glucose # Charge: 300")
            Part(Of TextBox)(desk, "TextBoxReceivedAmount").Text = "300"
            RegistrationTests.Run(desk, "SetServiceTypePaymentAmount")
            RegistrationTests.Run(desk, "ButtonAddNew_Click")
            ' Each save raised one confirmation and nothing else.
            Assert.Equal({"Do you want to Save?", "Do you want to Save?"}, prompts.Messages)
            ' Any open Report forms are closed so that the result step below finds exactly one.
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        ' Three items ordered by Description: G1 twice, one for each patient, and U1 once.
        Assert.Equal("T G1 300|T G1 300|T U1 250", TestDatabase.Scalar("select group_concat(JobType || ' ' || Description || ' ' || Amount, '|') from (select * from RegistrationItems order by Description)"))
        ' Result entry lists them under their report, glucose first, and makes the report.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_TestReportGenerate3
            form.Show()
            ' The first patient's track number, the one billed for both tests.
            Part(Of TextBox)(form, "TextBoxTrackNumber").Text = track
            Part(Of ComboBox)(form, "ComboBoxReportName").SelectedValue = "R1"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Glucose comes before urea, matching display orders 1 and 2.
            Assert.Equal({"Blood Glucose", "Urea"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("TestName").Value.ToString()))
            grid("EstimatedValue", 0).Value = "4.8"
            grid("EstimatedValue", 1).Value = "5.2"
            Part(Of Button)(form, "ButtonGenerateReport").PerformClick()
            Application.DoEvents()
            ' Making the report raises no prompts.
            Assert.Empty(prompts.Messages)
            Dim viewer As Report = Application.OpenForms.OfType(Of Report)().Single()
            Dim rows As DataTable = DirectCast(Part(Of Object)(viewer, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables(0)
            ' Each report row pairs the patient with a test and the value entered for it.
            Assert.Equal({"Rina Das Blood Glucose 4.8", "Rina Das Urea 5.2"}, rows.Rows.Cast(Of DataRow).Select(Function(r) r("PatientName") & " " & r("Test_Title") & " " & r("EstimatedValue")))
            viewer.Close()
        End Using
        ' The generated report is recorded once for this track and R1, in the auto format.
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from GeneratedReports where TrackNumber = '" & track & "' and ReportCode = 'R1' and ReportFormat = 'auto'"))
    End Sub
End Class
