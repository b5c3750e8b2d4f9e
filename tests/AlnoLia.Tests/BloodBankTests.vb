Imports System.Reflection

''' <summary>The blood bank: a donor is registered on BloodDonor and found again by its search.</summary>
Public Class BloodBankTests
    ''' <summary>
    ''' Reads a control or other member by name through reflection, including non-public ones, and
    ''' casts it to T; a misspelled name makes GetProperty return Nothing, so the test fails with a
    ''' null reference rather than a clear message.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>Opens a screen as Main's navigation tree does (OpenFromTree with the node's name).</summary>
    Private Shared Function Open(ByVal main As Main, ByVal node As String) As Form
        ' Runs the same private handler the navigation tree uses, passing the node's name. The new
        ' screen is then taken as the last MDI child, so this relies on each call adding exactly
        ' one child window.
        GetType(Main).GetMethod("OpenFromTree", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {node})
        Return main.MdiChildren.Last()
    End Function

    ''' <summary>Runs a button's Click handler (the form's MDI parent is not shown, so PerformClick would not fire).</summary>
    Private Shared Sub Click(ByVal form As Form, ByVal button As String)
        ' Calls the private handler named "<button>_Click" directly, with the button itself as
        ' sender and empty event args, the same pair a real click would pass.
        form.GetType().GetMethod(button & "_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Part(Of Button)(form, button), EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Registers a donor through the form, checks what is stored, then finds the donor again
    ''' through the name search.
    ''' </summary>
    <Fact>
    Public Sub ADonorIsRegisteredAndFoundAgain()
        ' Starts from an empty database, so the first donor saved gets the ID "1" that is asserted
        ' below.
        TestDatabase.Fresh()
        ' Prompts answers every dialog with Yes and records each message text in order in
        ' Messages. The Using disposes both Prompts and the main window at the end of the test.
        Using prompts As New Prompts(DialogResult.Yes), main As New Main
            main.Text = "Patient Management"
            Dim form As Form = Open(main, "BloodDonorToolStripMenuItem")
            Assert.IsType(Of BloodDonor)(form)
            Part(Of TextBox)(form, "TextBoxDonorName").Text = "Rahim Uddin"
            Part(Of ComboBox)(form, "ComboBoxDonorAgeYear").Text = "30"
            Part(Of ComboBox)(form, "ComboBoxSex").Text = "Male"
            Part(Of ComboBox)(form, "ComboBoxDonorBloodGroup").Text = "O+"
            Part(Of TextBox)(form, "TextBoxDonorPhone2").Text = "01711000000"
            Part(Of CheckBox)(form, "CheckBoxActive").Checked = True
            Click(form, "btnSave")
            ' Lets queued window messages run before the prompts are checked, so nothing posted by
            ' the save is left pending.
            Application.DoEvents()
            ' The confirmation comes before the save and "Saved" after it; the exact order and
            ' count of two are asserted.
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            Assert.Equal("1", Part(Of TextBox)(form, "TextBoxDonorId").Text)
            ' The SQL || operator joins the stored columns into one string, so a single scalar
            ' read checks name, group, sex, phone and status together.
            Assert.Equal("Rahim Uddin O+ Male 01711000000 1", TestDatabase.Scalar("select DonorName || ' ' || DonorBloodGroup || ' ' || DonorSex || ' ' || DonorPhone2 || ' ' || DonorStatus from BloodDonor where DonorId = '1'"))
            ' CLng is needed because the integer from strftime comes back as a 64-bit value, and
            ' Assert.Equal compares types as well as values.
            Assert.Equal(CLng(Now.Year - 30), TestDatabase.Scalar("select cast(strftime('%Y', DonorBirthDate) as integer) from BloodDonor"))

            ' A lowercase fragment of the stored name is enough for the search to find the donor.
            Part(Of TextBox)(form, "TextBoxSearchByDonorName").Text = "rahim"
            Click(form, "ButtonSearch")
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The grid indexer takes a column name and a row index; row 0 is the only match.
            Assert.Equal("1 Rahim Uddin 01711000000", list("DonorID", 0).Value & " " & list("DonorName", 0).Value & " " & list("DonorPhone2", 0).Value)
        End Using
    End Sub

    ''' <summary>
    ''' Saves a donation against an existing donor, then opens the donor screen and sees that
    ''' donation in its history grid.
    ''' </summary>
    <Fact>
    Public Sub ADonationIsSavedAndShownInTheDonorsHistory()
        TestDatabase.Fresh()
        ' The donor row is inserted directly so the donation screen can refer to ID 1 without the
        ' donor form being used.
        TestDatabase.Scalar("insert into BloodDonor (DonorId, DonorName, DonorBloodGroup, DonorCareOf, DonorAddressLine1, DonorAddressLine2, DonorCity, DonorZipCode, DonorPoliceStation, DonorCountry, DonorPhone1, DonorPhone2, DonorStatus, DonorSex, HealthCardIssueDate, HealthCardExpireDate, DonorReligion, DonorOtherAddress, DonorEducation, DonorOccupation, DonorFather, MaritalStatus, DonorSpouse, HealthCardType, DonorBirthDate) values ('1', 'Rahim Uddin', 'O+', '', '', '', '', '', '', '', '', '', 1, 'Male', '2026-01-01', '2027-01-01', '', '', '', '', '', '', '', '', '1990-01-01')")
        Using prompts As New Prompts(DialogResult.Yes), main As New Main
            main.Text = "Patient Management"
            Dim form As Form = Open(main, "BloodDonationToolStripMenuItem")
            Assert.IsType(Of BloodCollection)(form)
            Part(Of TextBox)(form, "TextBoxDonorID").Text = "1"
            Part(Of TextBox)(form, "TextBoxDonateTo").Text = "Karim"
            Part(Of ComboBox)(form, "ComboBoxDonorBloodGroup").Text = "O+"
            Part(Of DateTimePicker)(form, "DateTimePickerCollectionDate").Value = New Date(2026, 3, 5)
            Part(Of CheckBox)(form, "CheckBoxHBsAgReactive").Checked = True
            Click(form, "btnSave")
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            Assert.Equal("Karim O+ 1 0", TestDatabase.Scalar("select DonateTo || ' ' || BloodGroup || ' ' || HBsAgReactive || ' ' || HIVReactive from BloodCollection where DonorID = '1'"))

            ' A second screen is opened alongside the donation screen; typing the ID alone, with
            ' no button, loads the donor and its history.
            Dim donor As Form = Open(main, "BloodDonorToolStripMenuItem")
            Part(Of TextBox)(donor, "TextBoxDonorId").Text = "1"
            Assert.Equal("Rahim Uddin", Part(Of TextBox)(donor, "TextBoxDonorName").Text)
            Dim history As DataGridView = Part(Of DataGridView)(donor, "DataGridView2")
            Assert.Equal("Karim", history("DonateTo", 0).Value)
            ' Only the date part is compared, so any time of day stored with the collection does
            ' not matter.
            Assert.Equal(New Date(2026, 3, 5), CDate(history("CollectionDate", 0).Value).Date)
        End Using
    End Sub

    ''' <summary>
    ''' Covers the automatic donor code, the stored photo, selection from the search list, a
    ''' date-bounded history and the ID card report.
    ''' </summary>
    <Fact>
    Public Sub ADonorIsRegisteredWithAutoCodeAndPhotoAndGetsAnIDCard()
        TestDatabase.Fresh()
        ' One existing donor with ID 7 makes the automatic code 8, one above the highest stored
        ' ID; a count of rows plus one would have given 2.
        TestDatabase.Scalar("insert into BloodDonor (DonorId, DonorName) values ('7', 'Older Donor')")
        Using prompts As New Prompts(DialogResult.Yes), main As New Main
            main.Text = "Patient Management"
            Dim form As Form = Open(main, "BloodDonorToolStripMenuItem")
            Part(Of CheckBox)(form, "CheckBoxAutoCode").Checked = True
            Assert.Equal("8", Part(Of TextBox)(form, "TextBoxDonorId").Text)
            Part(Of TextBox)(form, "TextBoxDonorName").Text = "Rahim Uddin"
            Part(Of ComboBox)(form, "ComboBoxDonorAgeYear").Text = "30"
            Part(Of ComboBox)(form, "ComboBoxDonorBloodGroup").Text = "O+"
            Part(Of TextBox)(form, "TextBoxDonorPhone2").Text = "01711000000"
            Part(Of ComboBox)(form, "ComboBoxSex").Text = "Male"
            ' A 6 by 4 bitmap is used so that its width can be checked after the donor is loaded
            ' back from the database.
            Part(Of PictureBox)(form, "PictureBoxDonor").Image = New Bitmap(6, 4)
            Click(form, "btnSave")
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            ' The length test on DonorImage confirms that image bytes were written, not just the
            ' text fields.
            Assert.Equal("Rahim Uddin", TestDatabase.Scalar("select DonorName from BloodDonor where DonorId = '8' and length(DonorImage) > 0"))

            ' Found again by the search box; picked in the list, the donor comes back with the photo.
            form.GetType().GetMethod("LabelClear_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Part(Of CheckBox)(form, "CheckBoxAutoCode").Checked = False
            ' Typing into this search box fills the list without any button, unlike the search in
            ' the first test, which needed ButtonSearch.
            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "rahim"
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal("8 01711000000", list("DonorID", 0).Value & " " & list("DonorPhone2", 0).Value)
            ' Column 1 of row 0 is clicked; the handler loads the donor picked in the list into
            ' the form.
            form.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(1, 0)})
            Assert.Equal("Rahim Uddin", Part(Of TextBox)(form, "TextBoxDonorName").Text)
            ' A width of 6 shows that the stored picture, not an empty image, came back into the
            ' picture box.
            Assert.Equal(6, Part(Of PictureBox)(form, "PictureBoxDonor").Image.Width)

            ' Donation records between two dates.
            TestDatabase.Scalar("insert into BloodCollection (DonorID, CollectionDate, DonateTo) values ('8', '2026-03-05 10:00:00', 'Karim'), ('8', '2025-01-05 10:00:00', 'Jamal')")
            ' The range covers only the later of the two donations just inserted, so exactly one
            ' row is expected.
            Part(Of DateTimePicker)(form, "DateTimePickerFrom").Value = New Date(2026, 1, 1)
            Part(Of DateTimePicker)(form, "DateTimePickerTo").Value = New Date(2026, 12, 31)
            Click(form, "ButtonDonorDonationRecords")
            Dim history As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            Assert.Equal(1, history.Rows.Count)
            Assert.Equal("Karim", history("DonateTo", 0).Value)

            ' The ID card: the donor's row with the photo; the items ticked as parameters.
            Part(Of CheckBox)(form, "CheckBoxBloodGroup").Checked = True
            ' The report opens as a new MDI child, so the last child holds the viewer whose
            ' ReportSource is inspected.
            Click(form, "ButtonDonorIDCard")
            Dim card = DirectCast(Part(Of Object)(main.MdiChildren.Last(), "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            Assert.Equal("Rahim Uddin O+", card.Tables(0).Rows(0)("DonorName") & " " & card.Tables(0).Rows(0)("DonorBloodGroup"))
            Assert.NotNull(card.Tables(0).Rows(0)("DonorImage"))
            Assert.Equal({True, False}, {CBool(card.ParameterValueList("BloodGroup")), CBool(card.ParameterValueList("Phone"))})
        End Using
    End Sub

    ''' <summary>
    ''' Saves a donation with screening answers, lists it by date, then prints both the receipt and
    ''' the donation form from the saved record.
    ''' </summary>
    <Fact>
    Public Sub ADonationIsCollectedAndItsReceiptAndFormArePrinted()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into BloodDonor (DonorId, DonorName, DonorBloodGroup, DonorSex, DonorPhone2) values ('1', 'Rahim Uddin', 'B+', 'Male', '01711000000')")
        Using prompts As New Prompts(DialogResult.Yes), main As New Main
            main.Text = "Patient Management"
            Dim form As Form = Open(main, "BloodDonationToolStripMenuItem")
            ' The donor picked by code brings the blood group on record.
            Part(Of TextBox)(form, "TextBoxDonorID").Text = "1"
            Assert.Equal("B+", Part(Of ComboBox)(form, "ComboBoxDonorBloodGroup").Text)
            Part(Of TextBox)(form, "TextBoxDonateTo").Text = "Karim"
            Part(Of DateTimePicker)(form, "DateTimePickerCollectionDate").Value = New Date(2026, 3, 5)
            Part(Of CheckBox)(form, "CheckBoxHIVReactive").Checked = True
            Part(Of CheckBox)(form, "CheckBoxFeelingWell").Checked = True
            ' The hemoglobin text is stored and comes back unchanged as 13.5 in the printed form's
            ' row.
            Part(Of TextBox)(form, "TextBoxHemoglobin").Text = "13.5"
            Click(form, "btnSave")
            Assert.Equal({"Do you want to save?", "Saved"}, prompts.Messages.ToArray())

            Part(Of DateTimePicker)(form, "DateTimePickerDateFrom").Value = New Date(2026, 3, 1)
            Part(Of DateTimePicker)(form, "DateTimePickerDateTo").Value = New Date(2026, 3, 31)
            ' The list shows donations collected between the two pickers; the one saved above
            ' falls inside that month.
            Click(form, "ButtonShow")
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal("1 Karim B+ True", list("DonorID", 0).Value & " " & list("DonateTo", 0).Value & " " & list("BloodGroup", 0).Value & " " & list("HIVReactive", 0).Value)

            Click(form, "ButtonPrintDonationReceipt")
            Dim receipt = DirectCast(Part(Of Object)(main.MdiChildren.Last(), "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            ' The receipt row joins the donor's name from BloodDonor with the recipient and group
            ' from the donation.
            Assert.Equal("Rahim Uddin Karim B+", receipt.Tables(0).Rows(0)("DonorName") & " " & receipt.Tables(0).Rows(0)("DonateTo") & " " & receipt.Tables(0).Rows(0)("BloodGroup"))

            Click(form, "ButtonFormPrint")
            Dim sheet = DirectCast(Part(Of Object)(main.MdiChildren.Last(), "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            Dim row As DataRow = sheet.Tables(0).Rows(0)
            Assert.Equal("Rahim Uddin 13.5 True True False", row("DonorName") & " " & row("Hemoglobin") & " " & row("HIVReactive") & " " & row("FeelingWell") & " " & row("HBsAgReactive"))
            ' Printing adds no messages, so the count stays at the two from saving.
            Assert.Equal(2, prompts.Messages.Count)
        End Using
    End Sub

    ''' <summary>
    ''' Checks the guard messages when there is no donor or no saved donation, then searches the
    ''' donation list by the column whose header was clicked.
    ''' </summary>
    <Fact>
    Public Sub BloodBankPrintsNeedADonorAndTheListIsSearchedByTheColumnClicked()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into BloodDonor (DonorId, DonorName, DonorBloodGroup) values ('1', 'Rahim Uddin', 'B+'), ('2', 'Jamal Mia', 'A+')")
        TestDatabase.Scalar("insert into BloodCollection (DonorID, CollectionDate, DonateTo, BloodGroup) values ('1', '2026-03-05 10:00:00', 'Karim', 'B+'), ('1', '2026-03-06 10:00:00', 'Salma', 'B+')")
        Using prompts As New Prompts(DialogResult.Yes), main As New Main
            main.Text = "Patient Management"
            Dim donor As Form = Open(main, "BloodDonorToolStripMenuItem")
            ' With no donor loaded, the ID card prints nothing and shows "Select a donor".
            Click(donor, "ButtonDonorIDCard")
            Dim collection As Form = Open(main, "BloodDonationToolStripMenuItem")
            Click(collection, "ButtonFormPrint")
            Part(Of TextBox)(collection, "TextBoxDonorID").Text = "2"
            ' Donor 2 exists but has no donations, so the receipt is refused with a message.
            Click(collection, "ButtonPrintDonationReceipt")
            Application.DoEvents()
            Assert.Equal({"Select a donor", "Provide Donor ID", "No donation of this donor is saved"}, prompts.Messages.ToArray())
            ' Only the donor and donation screens are open, which shows that none of the three
            ' refused prints opened a report window.
            Assert.Equal(2, main.MdiChildren.Length)

            Part(Of DateTimePicker)(collection, "DateTimePickerDateFrom").Value = New Date(2026, 3, 1)
            Part(Of DateTimePicker)(collection, "DateTimePickerDateTo").Value = New Date(2026, 3, 31)
            Dim list As DataGridView = Part(Of DataGridView)(collection, "DataGridView1")
            ' Row index -1 is the header row; clicking the header of column 2 makes that column,
            ' Donate To, the search field.
            collection.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(collection, {list, New DataGridViewCellEventArgs(2, -1)})
            Assert.Equal("Search by - Donate To", Part(Of GroupBox)(collection, "GroupBoxSearch").Text)
            Part(Of TextBox)(collection, "TextBoxSearchValue").Text = "sal"
            Assert.Equal(1, list.Rows.Count)
            Assert.Equal(New Date(2026, 3, 6, 10, 0, 0), CDate(list("CollectionDate", 0).Value))
        End Using
    End Sub
End Class
