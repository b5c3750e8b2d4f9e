Imports System.Reflection

''' <summary>The customer master: a customer is added with a credit limit on Customer and found again by its search.</summary>
Public Class CustomerTests
    ''' <summary>
    ''' Same reflection lookup: a property found by exact name, public or not, and cast to the
    ''' control type.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ACustomerIsAddedWithACreditLimitAndFoundAgain()
        TestDatabase.Fresh()
        ' Seeding code 101 makes the next assigned code 102.
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_TITLE, CUSTOMER_NAME, CUSTOMER_TYPE, CUSTOMER_ADDRESS_1, CUSTOMER_ADDRESS_2, CUSTOMER_ADDRESS_CITY, CUSTOMER_ADDRESS_ZIPCODE, CUSTOMER_ADDRESS_COUNTRY, CUSTOMER_TELEPHONE, CUSTOMER_FAX, CUSTOMER_MOBILE, CUSTOMER_EMAIL, CUSTOMER_WEB) values ('101', 'Mr', 'Rahim Traders', 'Local', 'Dhaka', '', '', '', 'BANGLADESH', '', '', '', '', '')")
        ' Opened as Main's Settings > Customer does (MenuItemSettingCustomer_Click), without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New Customer
            form.Show()
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Show loads the grid, so the seeded customer is already listed.
            Assert.Equal("101", list("CUSTOMER_CODE", 0).Value)
            Part(Of TextBox)(form, "txtCompanyName").Text = "Karim Enterprise"
            Part(Of TextBox)(form, "txtCompanyTitle").Text = "Mr"
            Part(Of ComboBox)(form, "cboBranchType").Text = "Local"
            Part(Of TextBox)(form, "txtAddress").Text = "12 Lake Road"
            Part(Of TextBox)(form, "txtMobile").Text = "01811000000"
            Part(Of TextBox)(form, "TextBoxBank1Name").Text = "Sonali Bank"
            Part(Of TextBox)(form, "TextBoxBank1GuranteeAmount").Text = "50000"
            Part(Of TextBox)(form, "TextBoxCredit1Amount").Text = "20000"
            Part(Of TextBox)(form, "TextBoxGeneralLimit").Text = "10000"
            ' The total is summed as the boxes change, before any save: 50000 + 20000 + 10000 =
            ' 80000.
            Assert.Equal("80000", Part(Of TextBox)(form, "TextBoxTotalCreditLimit").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' Yes answers the save question, and the three texts arrive in this order.
            Assert.Equal({"Please contact with belnelor for email credential setting.", "Do you want to save?", "Saved"}, prompts.Messages.ToArray())
            ' The new code is the highest stored one plus one: 101 + 1.
            Assert.Equal("102", Part(Of TextBox)(form, "TextBoxCode").Text)
            ' The amount typed as Credit1Amount is stored in TotalCreditApprove.
            Assert.Equal("Karim Enterprise Local 01811000000 Sonali Bank 50000 20000 10000 80000", TestDatabase.Scalar("select CUSTOMER_NAME || ' ' || CUSTOMER_TYPE || ' ' || CUSTOMER_MOBILE || ' ' || Bank1Name || ' ' || Bank1GuranteeAmount || ' ' || TotalCreditApprove || ' ' || GeneralLimit || ' ' || TotalCreditLimit from Customer where CUSTOMER_CODE = '102'"))

            ' The list of all customers, searched by name (the column clicked in the grid).
            Part(Of TextBox)(form, "TextBoxCode").Text = ""
            Assert.Equal(2, list.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            ' Column 1 of row 0 is passed as the clicked cell, and the search then applies to that
            ' column.
            form.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(1, 0)})
            ' Lower-case text still finds the mixed-case name, so the search ignores case.
            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "karim"
            ' Rows that do not match are hidden, not removed, so visibility marks the hits; the
            ' placeholder row is left out.
            Dim found = list.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible AndAlso Not r.IsNewRow).ToList()
            Assert.Equal("102 Karim Enterprise", found.Single().Cells("CUSTOMER_CODE").Value & " " & found.Single().Cells("CUSTOMER_NAME").Value)
            list.CurrentCell = found.Single().Cells(0)
            ' Column -1 marks a row-header click, which loads that row back into the boxes.
            form.GetType().GetMethod("DataGridView1_RowHeaderMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellMouseEventArgs(-1, found.Single().Index, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
            Assert.Equal("Karim Enterprise", Part(Of TextBox)(form, "txtCompanyName").Text)
            ' The stored total is shown again, not recomputed from empty boxes.
            Assert.Equal("80000", Part(Of TextBox)(form, "TextBoxTotalCreditLimit").Text)
            Assert.Equal("Sonali Bank", Part(Of TextBox)(form, "TextBoxBank1Name").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ACustomerGetsAQrCodeACardAndTheGuaranteeMailSettings()
        TestDatabase.Fresh()
        ' Reports left open by earlier tests are closed, so the Single call below sees only the
        ' card.
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        ' An existing row for the guarantee-expiry mail, which the email save below updates.
        TestDatabase.Scalar("insert into EmailCommunication (EmailFor, MailTo, MailSubject, MailBody) values ('Customer Bank Guarantee Expire', 'old@example.com', 'Expiry', 'List')")
        Using prompts As New Prompts(DialogResult.Yes), form As New Customer
            form.Show()
            Part(Of TextBox)(form, "txtCompanyName").Text = "Rahim Traders"
            Part(Of TextBox)(form, "txtCompanyTitle").Text = "Mr"
            Part(Of TextBox)(form, "txtAddress").Text = "Dhaka"
            Part(Of TextBox)(form, "txtMobile").Text = "01711000000"
            Part(Of TextBox)(form, "TextBoxGeneralLimit").Text = "5000"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' With an empty table the first code is 101.
            Assert.Equal("101", Part(Of TextBox)(form, "TextBoxCode").Text)
            Part(Of Button)(form, "ButtonGenerateQR").PerformClick()
            Part(Of Button)(form, "ButtonAddQR").PerformClick()
            Part(Of Button)(form, "ButtonCustomerCard").PerformClick()
            Dim shown As Report = Application.OpenForms.OfType(Of Report)().Single()
            ' The viewer's report source holds one data table, which carries the card's row.
            Dim card As DataTable = DirectCast(Part(Of Object)(shown, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables.Single()
            shown.Close()
            Assert.Equal("101 Rahim Traders 01711000000 5000", card.Rows(0)("CUSTOMER_CODE") & " " & card.Rows(0)("CUSTOMER_NAME") & " " & card.Rows(0)("CUSTOMER_MOBILE") & " " & card.Rows(0)("TotalCreditLimit"))
            ' The card row carries both a QR image and a barcode.
            Assert.NotNull(card.Rows(0)("QR_Image"))
            Assert.NotNull(card.Rows(0)("Barcode"))
            Part(Of TextBox)(form, "TextBoxEmailTo").Text = "credit@example.com"
            ' The save handler is private, so it is invoked directly.
            form.GetType().GetMethod("ButtonEmailSave_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, EventArgs.Empty})
            Application.DoEvents()
            ' Every question is answered Yes; the last two prompts belong to the mail-recipient
            ' update.
            Assert.Equal({"Do you want to save?", "Saved", "Record saved properly.", "Do you want to update mail to records?", "Record saved properly."}, prompts.Messages.ToArray())
            ' A new customer starts from empty boxes.
            Part(Of Button)(form, "ButtonNewCustomer").PerformClick()
            ' Both boxes are joined, so one check covers the name and the code being empty.
            Assert.Equal("", Part(Of TextBox)(form, "txtCompanyName").Text & Part(Of TextBox)(form, "TextBoxCode").Text)
        End Using
        ' More than 100 bytes stored shows that a real image was saved with customer 101.
        Assert.True(CLng(TestDatabase.Scalar("select length(QR_Image) from Customer where CUSTOMER_CODE = '101'")) > 100)
        ' There is still only one mail row: its recipient was replaced, not added.
        Assert.Equal("credit@example.com", TestDatabase.Scalar("select MailTo from EmailCommunication"))
    End Sub
End Class
