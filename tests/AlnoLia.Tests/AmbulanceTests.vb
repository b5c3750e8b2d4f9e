Imports System.Reflection

''' <summary>The ambulance setup: an ambulance is registered on PMS_Ambulance and shown again when the form opens.</summary>
Public Class AmbulanceTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AnAmbulanceIsRegisteredAndFoundAgain()
        TestDatabase.Fresh()
        ' The department list reads from Department, so one active department is seeded for the
        ' combo.
        TestDatabase.Scalar("insert into Department (Name, Active, Code, Description) values ('Emergency', 1, 'D1', '')")
        ' Opened as Main's Settings > PMS > Ambulance does (AmbulanceToolStripMenuItem_Click), without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_Ambulance
            form.Show()
            Part(Of TextBox)(form, "TextBoxCode").Text = "7"
            Part(Of TextBox)(form, "TextBoxAmbulanceName").Text = "Ambulance Seven"
            Part(Of ComboBox)(form, "ComboBoxAmbulanceType").Text = "ICU"
            Part(Of TextBox)(form, "TextBoxAmbulanceNumber").Text = "DM-CHA-11-2233"
            Part(Of TextBox)(form, "TextBoxAmbulanceOf").Text = "Own Hospital"
            Part(Of ComboBox)(form, "ComboBoxAmbulanceDepartment").Text = "Emergency"
            ' The fee is typed with a thousands separator and should be stored as 2500.
            Part(Of TextBox)(form, "TextBoxAmbulanceFee").Text = "2,500"
            Part(Of TextBox)(form, "txtMobile").Text = "01711000000"
            Part(Of CheckBox)(form, "CheckBoxSunday").Checked = True
            Part(Of CheckBox)(form, "CheckBoxFriday").Checked = True
            ' The ticked days are saved together as one value, expected to be 16 for Sunday and
            ' Friday.
            Part(Of CheckBox)(form, "CheckBoxAmbulanceActive").Checked = True
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' Saving shows exactly one message, and Prompts records it.
            Assert.Equal({"Record saved properly."}, prompts.Messages.ToArray())
            ' The row is read back from PatientAmbulance by the code typed.
            Assert.Equal("Ambulance Seven|ICU|DM-CHA-11-2233|Own Hospital|Emergency|2500|01711000000|16|1", TestDatabase.Scalar("select AmbulanceName || '|' || AmbulanceType || '|' || AmbulanceNumber || '|' || AmbulanceOf || '|' || AmbulanceDepartment || '|' || AmbulanceFee || '|' || AmbulanceMobile || '|' || AmbulanceAvailableDays || '|' || AmbulanceActive from PatientAmbulance where AmbulanceCode = '7'"))
        End Using
        ' Opening the form again lists the ambulance and shows it in the edit boxes.
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_Ambulance
            ' On opening, the form lists the saved ambulance and loads the first row into the edit
            ' boxes.
            form.Show()
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal("7 Ambulance Seven Own Hospital", list.Rows(0).Cells("AmbulanceCode").Value & " " & list.Rows(0).Cells("AmbulanceName").Value & " " & list.Rows(0).Cells("AmbulanceOf").Value)
            Assert.Equal("Own Hospital", Part(Of TextBox)(form, "TextBoxAmbulanceOf").Text)
            ' Friday ticked and Monday unticked shows the saved days were read back.
            Assert.True(Part(Of CheckBox)(form, "CheckBoxFriday").Checked AndAlso Not Part(Of CheckBox)(form, "CheckBoxMonday").Checked)
        End Using
    End Sub
    <Fact>
    Public Sub AnAmbulancesOffDaysAndDriversAreSavedAndReloaded()
        TestDatabase.Fresh()
        ' Two ambulances, plus one active member of type Driver to fill the maintain-by list.
        TestDatabase.Scalar("insert into PatientAmbulance (AmbulanceCode, AmbulanceName, AmbulanceType, AmbulanceOf) values ('7', 'Ambulance Seven', 'ICU', 'Own Hospital'), ('8', 'Ambulance Eight', 'AC', 'Own Hospital'); insert into Members (MemberName, LoginName, UserType, Status) values ('Rafiq', 'rafiq', 'Driver', 'A')")
        Using prompts As New Prompts(DialogResult.Yes), form As New PMS_Ambulance
            form.Show()
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The row for code 7 is found by its value, since the grid's order is not fixed.
            Dim seven As Integer = list.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("AmbulanceCode").Value = "7").Index
            list.CurrentCell = list("AmbulanceName", seven)
            ' The cell click is fired by reflection on column 1 of that row, which loads ambulance
            ' 7 into the edit boxes.
            form.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(1, seven)})
            Assert.Equal("7 Ambulance Seven", Part(Of TextBox)(form, "TextBoxCode").Text & " " & Part(Of TextBox)(form, "TextBoxAmbulanceName").Text)
            Part(Of DateTimePicker)(form, "DateTimePickerOffDayDate").Value = #3/1/2026#
            Part(Of TextBox)(form, "TextBoxOffDayReason").Text = "Servicing"
            Part(Of Button)(form, "ButtonAddHolyday").PerformClick()
            ' Maintain-by entries are written as the member name, " # ", and the login.
            Part(Of ComboBox)(form, "ComboBoxAmbulanceMaintainBy").Text = "Rafiq # rafiq"
            Part(Of DateTimePicker)(form, "DateTimePickerAmbulanceMaintainFrom").Value = #1/1/2026#
            Part(Of Button)(form, "ButtonAddMaintainBy").PerformClick()
            Part(Of TextBox)(form, "TextBoxCode").Text = "8"
            ' Changing the code reloads the off days for that code; ambulance 8 has none.
            Assert.Equal(0, Part(Of DataGridView)(form, "DataGridView2").Rows.Count)
            Part(Of TextBox)(form, "TextBoxCode").Text = "7"
            ' Switching back to 7 shows the added off day and driver again, so both are kept under
            ' the ambulance code.
            Assert.Equal("Servicing Rafiq # rafiq", Part(Of DataGridView)(form, "DataGridView2")("OffDayReason", 0).Value & " " & Part(Of DataGridView)(form, "DataGridView3")("AmbulanceMaintainBy", 0).Value)
            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "eight"
            ' The search hides rows that do not match, and the lower-case "eight" still finds one
            ' ambulance.
            Assert.Equal(1, list.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Visible And Not r.IsNewRow))
            ' No message box appeared during any of these steps.
            Assert.Empty(prompts.Messages)
        End Using
    End Sub
End Class
