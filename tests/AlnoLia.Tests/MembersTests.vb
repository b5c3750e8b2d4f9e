Imports System.Reflection

''' <summary>The people master: a member is added on Members and found again by its search.</summary>
Public Class MembersTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AMemberIsAddedAndFoundAgain()
        TestDatabase.Fresh()
        ' One status and one active department, so the status combo can show Active and the
        ' department grid has a row 0.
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
            ' Ticking the department's row stores its name, Accounts, in MemberDepartment on save.
            Part(Of DataGridView)(form, "DataGridViewDepartment")("DepartmentSelect", 0).Value = True
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            ' The first member on an empty table gets ID 1. The ID goes back into the combo and is
            ' stored as LoginName.
            Assert.Equal("1", Part(Of ComboBox)(form, "ComboBoxMemberID").Text)
            Assert.Equal("Karim Ahmed A Member 01811000000 12 Lake Road Accounts", TestDatabase.Scalar("select MemberName || ' ' || Status || ' ' || UserType || ' ' || MobileNumber || ' ' || AddressLine1 || ' ' || MemberDepartment from Members where LoginName = '1'"))

            Part(Of Button)(form, "ButtonClear").PerformClick()
            Assert.Equal("", Part(Of TextBox)(form, "TextBoxMemberName").Text)
            ' A lower-case part of the name still finds the member, so the search ignores case.
            Part(Of TextBox)(form, "TextBoxSearchByName").Text = "karim"
            Part(Of Button)(form, "ButtonSearch").PerformClick()
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The grid's blank new row is left out of the count.
            Assert.Equal(1, list.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal("1 Karim Ahmed 01811000000", list("LoginName", 0).Value & " " & list("MemberName", 0).Value & " " & list("MobileNumber", 0).Value)
            ' A search with a single hit also loads that member back into the edit fields,
            ' including the birth date and the ticked department.
            Assert.Equal("Karim Ahmed", Part(Of TextBox)(form, "TextBoxMemberName").Text)
            Assert.Equal(New Date(1990, 5, 1), Part(Of DateTimePicker)(form, "DateTimePickerDateofBirth").Value.Date)
            Assert.Equal(True, Part(Of DataGridView)(form, "DataGridViewDepartment")("DepartmentSelect", 0).Value)
            ' Clear and Search ask nothing, so the list is the same as after the save.
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AMemberIsSavedWithPictureAndSignatureAndItsDetailsSaved()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into MemberStatus (Status, Description) values ('A', 'Active')")
        Using prompts As New Prompts(DialogResult.Yes), form As New Members
            form.Show()
            ' With automatic codes on, the ID combo is disabled and the ID is assigned on save.
            Part(Of CheckBox)(form, "CheckBoxAutoCode").Checked = True
            Assert.False(Part(Of ComboBox)(form, "ComboBoxMemberID").Enabled)
            Part(Of TextBox)(form, "TextBoxMemberName").Text = "Nasima Akter"
            Part(Of ComboBox)(form, "ComboBoxStatus").Text = "Active"
            ' What Add/Update Photo and Signature put in the boxes from the chosen files.
            Part(Of PictureBox)(form, "PictureBoxMember").Image = New Bitmap(8, 10)
            Part(Of PictureBox)(form, "PictureBoxSignature").Image = New Bitmap(20, 4)
            Part(Of Button)(form, "ButtonSave").PerformClick()
            ' Each "is not null" test is 1 or 0, so a sum of 2 means both the picture and the
            ' signature were stored.
            Assert.Equal(2L, TestDatabase.Scalar("select (MemberImage is not null) + (MemberSignature is not null) from Members where LoginName = '1'"))
            Part(Of Button)(form, "ButtonDeleteSignature").PerformClick()
            Part(Of TextBox)(form, "TextBoxMobile").Text = "01700000001"
            ' After the signature is deleted, Update clears it in the row and keeps the picture,
            ' while the new mobile number is written.
            Part(Of Button)(form, "ButtonUpdate").PerformClick()
            Assert.Equal("1 0 01700000001", TestDatabase.Scalar("select (MemberImage is not null) || ' ' || (MemberSignature is not null) || ' ' || MobileNumber from Members where LoginName = '1'"))

            ' Member details opens as its own form for the current member, ID 1.
            Part(Of Button)(form, "ButtonShowMemberDetials").PerformClick()
            Dim details As MemberDetails = Application.OpenForms.OfType(Of MemberDetails)().Single()
            Assert.Equal("1", Part(Of Label)(details, "LabelMemberID").Text)
            Part(Of TextBox)(details, "TextBoxFathersName").Text = "Abdul Karim"
            Part(Of ComboBox)(details, "ComboBoxBloodGroup").Text = "B+"
            Part(Of TextBox)(details, "TextBoxNationalID").Text = "1990123"
            Part(Of TextBox)(details, "TextBoxOccupation").Text = "Teacher"
            Part(Of Button)(details, "ButtonSavePersonal").PerformClick()
            details.Close()
            Assert.Equal("Abdul Karim B+ 1990123", TestDatabase.Scalar("select FathersName || ' ' || BloodGroup || ' ' || NationalID from MemberDetails where MemberID = '1'"))
            ' A living member's row with no death date, spouse or flags on file.
            TestDatabase.Scalar("update MemberDetails set isDead = null, DeathDateTime = null, SpouseName = null, isHospitalized = null")
            ' Opened again, the details come back.
            Part(Of Button)(form, "ButtonShowMemberDetials").PerformClick()
            details = Application.OpenForms.OfType(Of MemberDetails)().Single()
            Assert.Equal("Abdul Karim  Teacher False", Part(Of TextBox)(details, "TextBoxFathersName").Text & " " & Part(Of TextBox)(details, "TextBoxSpouseName").Text & " " & Part(Of TextBox)(details, "TextBoxOccupation").Text & " " & Part(Of CheckBox)(details, "CheckBoxIsDead").Checked)
            ' Approved with the approver's own details (the approve box is hidden, so its handler is called).
            Part(Of TextBox)(details, "TextBoxApprovedBy").Text = "Rahim"
            Part(Of TextBox)(details, "TextBoxApprovedByDetails").Text = "Board meeting 3"
            details.GetType().GetMethod("ButtonApprove_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(details, {details, EventArgs.Empty})
            ' Approve sets IsApproved to 1 and stores the approver and the details on the member's
            ' row.
            Assert.Equal("1 Rahim Board meeting 3", TestDatabase.Scalar("select IsApproved || ' ' || ApprovedBy || ' ' || ApprovedByDetails from Members where LoginName = '1'"))
            details.Close()
            Application.DoEvents()
            ' Saving the details asks and confirms like a new member. Approve asks once and shows
            ' no confirmation.
            Assert.Equal({"Do you want to save?", "Saved", "Do you want to update?", "Updated", "Do you want to save?", "Saved", "Are you sure to approve?"}, prompts.Messages.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub OnlyAMemberOnFileIsUpdatedOrDetailed()
        TestDatabase.Fresh()
        Using prompts As New Prompts(DialogResult.Yes), form As New Members
            form.Show()
            ' ID 404 is not on file, so Update refuses with "Select Member". An empty ID makes the
            ' details button refuse in the same way.
            Part(Of ComboBox)(form, "ComboBoxMemberID").Text = "404"
            Part(Of TextBox)(form, "TextBoxMemberName").Text = "Someone"
            Part(Of Button)(form, "ButtonUpdate").PerformClick()
            Part(Of ComboBox)(form, "ComboBoxMemberID").Text = ""
            Part(Of Button)(form, "ButtonShowMemberDetials").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Select Member", "Select Member"}, prompts.Messages.ToArray())
            Assert.Empty(Application.OpenForms.OfType(Of MemberDetails)())
        End Using
        ' Neither refused action wrote a row.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from Members"))
    End Sub
End Class
