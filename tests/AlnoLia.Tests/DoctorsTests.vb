Imports System.Reflection

''' <summary>The doctor/referrer setup: a doctor is added on PMS_Doctors and found again in its list.</summary>
Public Class DoctorsTests
    ''' <summary>
    ''' Fetches a designer control through reflection by property name, public or not, and casts it
    ''' to T.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ADoctorIsAddedAndFoundAgain()
        TestDatabase.Fresh()
        ' Doctor 100 exists so the final count of 2 shows that overwriting 101 added no row.
        TestDatabase.Scalar("insert into Department (Name, Active, Code, Description) values ('Medicine', 1, 'D1', ''); insert into DoctorSetup (DOCTOR_CODE, DOCTOR_NAME, DoctorActive) values ('100', 'Other Doctor', 1)")
        ' Opened as Main's Settings > PMS > Doctor does (MenuItemSettingPMSDoctor_Click), without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_Doctors
            form.Show()
            Part(Of TextBox)(form, "TextBoxCode").Text = "101"
            Part(Of TextBox)(form, "TextBoxDocName").Text = "Dr. Nasrin Akter"
            Part(Of TextBox)(form, "TextBoxDegree").Text = "MBBS, FCPS"
            Part(Of ComboBox)(form, "ComboBoxDepartment").Text = "Medicine"
            Part(Of ComboBox)(form, "ComboBoxStatus").Text = "Internal"
            ' Entered with a thousands separator, the fee is saved as 1000.
            Part(Of TextBox)(form, "TextBoxFee").Text = "1,000"
            Part(Of TextBox)(form, "txtMobile").Text = "01911000000"
            Part(Of CheckBox)(form, "CheckBoxSunday").Checked = True
            ' The two ticked days are stored together in ServiceAvailableDays as 14.
            Part(Of CheckBox)(form, "CheckBoxWednesday").Checked = True
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Record saved properly."}, prompts.Messages.ToArray())
            ' DoctorActive 1 and Surgeon 0 are saved although the test never set them, and
            ' SETUP_BY is admin.
            Assert.Equal("Dr. Nasrin Akter|MBBS, FCPS|Medicine|Internal|1000|01911000000|14|1|0|admin", TestDatabase.Scalar("select DOCTOR_NAME || '|' || DOCTOR_DEGREE || '|' || Doctor_Department || '|' || Doctor_Status || '|' || Doctor_Fee || '|' || DOCTOR_MOBILE || '|' || ServiceAvailableDays || '|' || DoctorActive || '|' || Surgeon || '|' || SETUP_BY from DoctorSetup where DOCTOR_CODE = '101'"))

            ' The search is case-insensitive, since lower-case "nasrin" matches. Matching rows are
            ' found by Visible, and exactly one remains visible.
            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "nasrin"
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Dim shown = list.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).ToList()
            Assert.Equal(1, shown.Count)
            Assert.Equal("101 Dr. Nasrin Akter Medicine", shown(0).Cells("Code").Value & " " & shown(0).Cells("DoctorName").Value & " " & shown(0).Cells("Department").Value)
            ' The name and Sunday are blanked so that the click handler can be seen reloading
            ' them.
            Part(Of TextBox)(form, "TextBoxDocName").Text = ""
            Part(Of CheckBox)(form, "CheckBoxSunday").Checked = False
            ' Invokes the handler with column 1 and the visible row's own index, as a click on
            ' that row would.
            GetType(PMS_Doctors).GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(1, shown(0).Index)})
            Assert.Equal("Dr. Nasrin Akter", Part(Of TextBox)(form, "TextBoxDocName").Text)
            Assert.True(Part(Of CheckBox)(form, "CheckBoxSunday").Checked)
            Assert.False(Part(Of CheckBox)(form, "CheckBoxMonday").Checked)

            ' Saving the same code again asks before it overwrites.
            Part(Of TextBox)(form, "TextBoxFee").Text = "1200"
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            ' The second message is the overwrite question, and the Yes answer lets the new fee of
            ' 1200 replace the old one.
            Assert.Equal("Code already exists, do you want to overwrite?", prompts.Messages(1))
            Assert.Equal(1200L, TestDatabase.Scalar("select Doctor_Fee from DoctorSetup where DOCTOR_CODE = '101'"))
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from DoctorSetup"))
        End Using
    End Sub
    <Fact>
    Public Sub ADoctorsOffDaysReportFeesAndTemplatesAreSavedAndReloaded()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into DoctorSetup (DOCTOR_CODE, DOCTOR_NAME, DoctorActive) values ('101', 'Dr. Nasrin Akter', 1); insert into TestReports (Code, Name) values ('R1', 'Ultrasonogram'); insert into AlnoLiaItemValues (ItemName, ItemValue) values ('PrescriptionTemplate', 'Fever'), ('PrescriptionTemplate', 'Cough')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_Doctors
            form.Show()
            Part(Of TextBox)(form, "TextBoxCode").Text = "101"
            Part(Of DateTimePicker)(form, "DateTimePickerOffDayDate").Value = #2/21/2026#
            Part(Of TextBox)(form, "TextBoxOffDayReason").Text = "Conference"
            Part(Of Button)(form, "ButtonAddHolyday").PerformClick()
            Part(Of ComboBox)(form, "ComboBoxReportName").Text = "Ultrasonogram"
            Part(Of TextBox)(form, "TextBoxReportFee").Text = "1,200"
            Part(Of Button)(form, "ButtonAddEditDoctorReportFee").PerformClick()
            Dim templates As DataGridView = Part(Of DataGridView)(form, "DataGridViewPrescriptionTemplates")
            ' The Fever row is found by TemplateID and ticked.
            templates("IsSelected", templates.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("TemplateID").Value = "Fever").Index).Value = True
            Part(Of Button)(form, "ButtonUpdateTemplateList").PerformClick()
            Part(Of TextBox)(form, "TextBoxCode").Text = ""
            ' Clearing and re-entering the code reloads the three grids, so the values checked
            ' below are what reloading brings back.
            Part(Of TextBox)(form, "TextBoxCode").Text = "101"
            Dim offDays As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            Dim fees As DataGridView = Part(Of DataGridView)(form, "DataGridView3")
            ' The report fee entered as "1,200" comes back as 1200.
            Assert.Equal("Conference Ultrasonogram 1200 Fever", offDays("OffDayReason", 0).Value & " " & fees("ReportName", 0).Value & " " & fees("ReportFee", 0).Value & " " & String.Join(",", templates.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(r.Cells("IsSelected").Value)).Select(Function(r) r.Cells("TemplateID").Value)))
            ' An off day for a code not saved as a doctor is refused.
            Part(Of TextBox)(form, "TextBoxCode").Text = "999"
            ' An off day for code 999 is refused because no doctor with that code is saved.
            Part(Of Button)(form, "ButtonAddHolyday").PerformClick()
            Application.DoEvents()
            ' Adding the off day and the report fee showed no message, so only these two appear.
            Assert.Equal({"Template list updated.", "Save the doctor first"}, prompts.Messages.ToArray())
        End Using
        ' The off day is saved with ServiceType C, and date() drops any time part.
        Assert.Equal("Conference C 2026-02-21", TestDatabase.Scalar("select OffDayReason || ' ' || ServiceType || ' ' || date(OffDayDate) from PatientServiceOffDays where ServiceCode='101'"))
    End Sub
End Class
