Imports System.Reflection

''' <summary>The doctor/referrer setup: a doctor is added on PMS_Doctors and found again in its list.</summary>
Public Class DoctorsTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ADoctorIsAddedAndFoundAgain()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Department (Name, Active, Code, Description) values ('Medicine', 1, 'D1', ''); insert into DoctorSetup (DOCTOR_CODE, DOCTOR_NAME, DoctorActive) values ('100', 'Other Doctor', 1)")
        ' Opened as Main's Settings > PMS > Doctor does (MenuItemSettingPMSDoctor_Click), without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_Doctors
            form.Show()
            Part(Of TextBox)(form, "TextBoxCode").Text = "101"
            Part(Of TextBox)(form, "TextBoxDocName").Text = "Dr. Nasrin Akter"
            Part(Of TextBox)(form, "TextBoxDegree").Text = "MBBS, FCPS"
            Part(Of ComboBox)(form, "ComboBoxDepartment").Text = "Medicine"
            Part(Of ComboBox)(form, "ComboBoxStatus").Text = "Internal"
            Part(Of TextBox)(form, "TextBoxFee").Text = "1,000"
            Part(Of TextBox)(form, "txtMobile").Text = "01911000000"
            Part(Of CheckBox)(form, "CheckBoxSunday").Checked = True
            Part(Of CheckBox)(form, "CheckBoxWednesday").Checked = True
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("Dr. Nasrin Akter|MBBS, FCPS|Medicine|Internal|1000|01911000000|14|1|0|admin", TestDatabase.Scalar("select DOCTOR_NAME || '|' || DOCTOR_DEGREE || '|' || Doctor_Department || '|' || Doctor_Status || '|' || Doctor_Fee || '|' || DOCTOR_MOBILE || '|' || ServiceAvailableDays || '|' || DoctorActive || '|' || Surgeon || '|' || SETUP_BY from DoctorSetup where DOCTOR_CODE = '101'"))

            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "nasrin"
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Dim shown = list.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).ToList()
            Assert.Equal(1, shown.Count)
            Assert.Equal("101 Dr. Nasrin Akter Medicine", shown(0).Cells("Code").Value & " " & shown(0).Cells("DoctorName").Value & " " & shown(0).Cells("Department").Value)
            Part(Of TextBox)(form, "TextBoxDocName").Text = ""
            Part(Of CheckBox)(form, "CheckBoxSunday").Checked = False
            GetType(PMS_Doctors).GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(1, shown(0).Index)})
            Assert.Equal("Dr. Nasrin Akter", Part(Of TextBox)(form, "TextBoxDocName").Text)
            Assert.True(Part(Of CheckBox)(form, "CheckBoxSunday").Checked)
            Assert.False(Part(Of CheckBox)(form, "CheckBoxMonday").Checked)

            ' Saving the same code again asks before it overwrites.
            Part(Of TextBox)(form, "TextBoxFee").Text = "1200"
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal("Code already exists, do you want to overwrite?", prompts.Messages(1))
            Assert.Equal(1200L, TestDatabase.Scalar("select Doctor_Fee from DoctorSetup where DOCTOR_CODE = '101'"))
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from DoctorSetup"))
        End Using
    End Sub
End Class
