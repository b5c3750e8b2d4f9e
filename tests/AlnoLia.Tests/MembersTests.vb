Imports System.Reflection

''' <summary>The people master: a member is added on Members and found again by its search.</summary>
Public Class MembersTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AMemberIsAddedAndFoundAgain()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into MemberStatus (Status, Description) values ('A', 'Active'); insert into Department (Name, Active, Code, Description) values ('Accounts', 1, 'D1', '')")
        ' Opened as Main's Settings > Members does (MenuItemSettingMembers_Click), without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New Members
            form.Show()
            Part(Of TextBox)(form, "TextBoxMemberName").Text = "Karim Ahmed"
            Part(Of TextBox)(form, "TextBoxMobile").Text = "01811000000"
            Part(Of TextBox)(form, "TextBoxAddress1").Text = "12 Lake Road"
            Part(Of ComboBox)(form, "ComboBoxMemberType").Text = "Member"
            Part(Of ComboBox)(form, "ComboBoxStatus").Text = "Active"
            Part(Of DateTimePicker)(form, "DateTimePickerDateofBirth").Value = New Date(1990, 5, 1)
            Part(Of DataGridView)(form, "DataGridViewDepartment")("DepartmentSelect", 0).Value = True
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            Assert.Equal("1", Part(Of ComboBox)(form, "ComboBoxMemberID").Text)
            Assert.Equal("Karim Ahmed A Member 01811000000 12 Lake Road Accounts", TestDatabase.Scalar("select MemberName || ' ' || Status || ' ' || UserType || ' ' || MobileNumber || ' ' || AddressLine1 || ' ' || MemberDepartment from Members where LoginName = '1'"))

            Part(Of Button)(form, "ButtonClear").PerformClick()
            Assert.Equal("", Part(Of TextBox)(form, "TextBoxMemberName").Text)
            Part(Of TextBox)(form, "TextBoxSearchByName").Text = "karim"
            Part(Of Button)(form, "ButtonSearch").PerformClick()
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal(1, list.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal("1 Karim Ahmed 01811000000", list("LoginName", 0).Value & " " & list("MemberName", 0).Value & " " & list("MobileNumber", 0).Value)
            Assert.Equal("Karim Ahmed", Part(Of TextBox)(form, "TextBoxMemberName").Text)
            Assert.Equal(New Date(1990, 5, 1), Part(Of DateTimePicker)(form, "DateTimePickerDateofBirth").Value.Date)
            Assert.Equal(True, Part(Of DataGridView)(form, "DataGridViewDepartment")("DepartmentSelect", 0).Value)
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
        End Using
    End Sub
End Class
