Imports System.Reflection

''' <summary>The hospital's service setup: a service is added with its fee on PMS_ServiceSetup, found by its search and edited.</summary>
Public Class ServiceSetupTests
    ''' <summary>
    ''' Same reflection lookup as in the other test classes.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AServiceIsAddedFoundAndEdited()
        TestDatabase.Fresh()
        ' Opened as Main's tree does (OpenFromTree "MenuItemServices"), without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_ServiceSetup
            form.Show()
            ' Every field the save reads is filled, and all seven day boxes are checked, before
            ' Save is clicked.
            Part(Of TextBox)(form, "TextBoxCode").Text = "S101"
            Part(Of TextBox)(form, "TextBoxTestTitle").Text = "CBC"
            Part(Of ComboBox)(form, "ComboBoxTestType").Text = "Pathology"
            Part(Of ComboBox)(form, "ComboBoxServiceGroup").Text = "Haematology"
            Part(Of TextBox)(form, "TextBoxTestFee").Text = "450"
            Part(Of TextBox)(form, "TextBoxRF").Text = "10"
            Part(Of TextBox)(form, "TextBoxServiceRoom").Text = "Lab 2"
            For Each Day As String In {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
                Part(Of CheckBox)(form, "CheckBox" & Day).Checked = True
            Next
            Part(Of CheckBox)(form, "CheckBoxServiceStatus").Checked = True
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            ' The seven checked days are expected to be stored as 1234567, and the active status
            ' as 1.
            Assert.Equal("CBC Pathology Haematology 450 10 Lab 2 1234567 1", TestDatabase.Scalar("select ServiceTitle || ' ' || ServiceType || ' ' || ServiceGroup || ' ' || ServiceFee || ' ' || RF || ' ' || ServiceRoom || ' ' || ServiceAvailableDays || ' ' || ServiceStatus from ServiceSetup where ServiceCode = 'S101'"))

            ' The lowercase "cb" must still find the CBC service, so the search ignores case.
            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "cb"
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The grid's new row is left out of the count, so exactly one saved service must
            ' match.
            Assert.Equal(1, list.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal("S101 CBC 450", list("ServiceCode", 0).Value & " " & list("ServiceTitle", 0).Value & " " & list("ServiceFee", 0).Value)

            ' The fee and Monday are changed before the row click. That click must overwrite them
            ' with the saved values.
            Part(Of TextBox)(form, "TextBoxTestFee").Text = ""
            Part(Of CheckBox)(form, "CheckBoxMonday").Checked = False
            ' The cell arguments name column 1, row 0, which is the single matching service.
            form.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(1, 0)})
            Assert.Equal("450", Part(Of TextBox)(form, "TextBoxTestFee").Text)
            Assert.True(Part(Of CheckBox)(form, "CheckBoxMonday").Checked)
            Part(Of TextBox)(form, "TextBoxTestFee").Text = "500"
            ' Saving under the same code must change the stored row and add none, so there is
            ' still one row, now with fee 500.
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal("1 500", TestDatabase.Scalar("select count(*) || ' ' || max(ServiceFee) from ServiceSetup"))
        End Using
        ' The service is open on every day, so the desk can pick and register it today.
        Using prompts As New Prompts(DialogResult.Yes), desk As New PMS_AppointmentSinglePage
            RegistrationTests.LoadRegistration(desk)
            RegistrationTests.FillPatient(desk, "Rahima Begum")
            ' The desk's service label carries the edited fee of 500, and the full 500 is
            ' received.
            RegistrationTests.PickService(desk, "CBC # Charge: 500")
            Part(Of TextBox)(desk, "TextBoxReceivedAmount").Text = "500"
            desk.GetType().GetMethod("ButtonAddNew_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(desk, {desk, EventArgs.Empty})
            Assert.Equal({"Do you want to Save?"}, prompts.Messages.ToArray())
            ' Report forms opened by the save are closed here so that they do not stay open after
            ' the test.
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        ' The registration line stores the service code and the 500 charge.
        Assert.Equal("T S101 500", TestDatabase.Scalar("select JobType || ' ' || Description || ' ' || Amount from RegistrationItems"))
    End Sub
    <Fact>
    Public Sub ReportDaysChangedAtTheDeskStayUnsavedWhenTheRegistrationIsNot()
        TestDatabase.Fresh()
        ' The service is seeded with ReportAfterDays 1, so the test can see whether a change made
        ' at the desk reaches it.
        TestDatabase.Scalar("insert into ServiceSetup (ServiceCode, ServiceType, ServiceTitle, ServiceFee, ServiceStatus, RF, ServiceAvailableDays, ServiceRoom, ServiceMaxLimitPerDay, ReportAfterDays) values ('S001', 'Pathology', 'CBC', 500, 1, '0', '1234567', '101', '20', 1)")
        ' With DialogResult.No the save question is declined. The registration is then not stored.
        Using prompts As New Prompts(DialogResult.No), desk As New PMS_AppointmentSinglePage
            RegistrationTests.LoadRegistration(desk)
            RegistrationTests.FillPatient(desk, "Rahima Begum")
            RegistrationTests.PickService(desk, "CBC # Charge: 500")
            ' The report days on the bill line are raised to 3 before the save is declined.
            Part(Of DataGridView)(desk, "DataGridViewItemBill")("RD", 0).Value = 3
            Part(Of TextBox)(desk, "TextBoxReceivedAmount").Text = "500"
            RegistrationTests.Run(desk, "ButtonAddNew_Click")
            Assert.Equal({"Do you want to Save?"}, prompts.Messages.ToArray())
        End Using
        ' No registration exists, and the service keeps its ReportAfterDays of 1.
        Assert.Equal("0 1", TestDatabase.Scalar("select (select count(*) from Registration) || ' ' || ReportAfterDays from ServiceSetup"))
    End Sub
    <Fact>
    Public Sub AServicesTestsPreparationAndOffDayAreSavedReloadedAndListed()
        TestDatabase.Fresh()
        ' Three tests and one preparation are seeded so the grids have rows to tick.
        TestDatabase.Scalar("insert into TestSetup (TEST_CODE, TEST_TITLE, TEST_NAME, TEST_TYPE) values ('T1', 'Haemoglobin', 'Hb', 'Pathology'), ('T2', 'ESR', 'ESR', 'Pathology'), ('T3', 'Glucose', 'RBS', 'Biochemistry'); insert into Preparation (code, Name) values ('P1', 'Fasting')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_ServiceSetup
            form.Show()
            Part(Of TextBox)(form, "TextBoxCode").Text = "S101"
            Part(Of TextBox)(form, "TextBoxTestTitle").Text = "CBC"
            Dim tests As DataGridView = Part(Of DataGridView)(form, "DataGridView3")
            ' Ticking the first two test rows and the first preparation row must save T1,T2 and
            ' Fasting against S101.
            tests("SelectITem", 0).Value = True
            tests("SelectITem", 1).Value = True
            Part(Of DataGridView)(form, "DataGridView2")("ItemSelect", 0).Value = True
            Part(Of Button)(form, "btnSave").PerformClick()
            Part(Of DateTimePicker)(form, "DateTimePickerOffDayDate").Value = #2/21/2026#
            Part(Of TextBox)(form, "TextBoxOffDayReason").Text = "Holiday"
            Part(Of Button)(form, "ButtonAddHolyday").PerformClick()
            ' The code is blanked and then typed again to reload the saved service with its tests,
            ' preparation and off day.
            Part(Of TextBox)(form, "TextBoxCode").Text = ""
            Part(Of TextBox)(form, "TextBoxCode").Text = "S101"
            Assert.Equal("T1,T2 Fasting Holiday", Part(Of TextBox)(form, "TextBoxTests").Text & " " & Part(Of TextBox)(form, "TextBoxPreperation").Text & " " & Part(Of DataGridView)(form, "DataGridViewOffDays")("OffDayReason", 0).Value)
            Part(Of Button)(form, "ButtonTestList").PerformClick()
            ' The test-list button must open the report named CrystalReportPMSServiceTest.
            Dim report = DischargeTests.LastReport()
            Assert.Equal("CrystalReportPMSServiceTest", report.Name)
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
        End Using
        ' The handler empties its table once the report has it, so the procedure is asked again here.
        Dim rows As DataTable = FillWith("ServiceTestCheck", "exec spServiceTest ?", "S101")
        ' The procedure returns one row per linked test, each with the service title.
        Assert.Equal("CBC T1 Haemoglobin|CBC T2 ESR", String.Join("|", rows.Rows.Cast(Of DataRow).Select(Function(r) r("ServiceTitle") & " " & r("TEST_CODE") & " " & r("TEST_TITLE"))))
    End Sub
End Class
