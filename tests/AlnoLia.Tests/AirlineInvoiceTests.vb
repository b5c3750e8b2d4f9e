Imports System.Reflection

''' <summary>Airline invoices (Airline_CreateInvoice, Airline_CreateInvoiceEdit): written, shown, asked to be voided, changed and voided.</summary>
Public Class AirlineInvoiceTests
    ''' <summary>
    ''' Control lookup is shared with AirlineAgencyTests, so every test class reads form parts the
    ''' same way.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return AirlineAgencyTests.Part(Of T)(form, name)
    End Function

    ''' <summary>
    ''' Fills one ticket line and adds it to the invoice. The passenger box's LostFocus handler is
    ''' invoked directly, because setting Text raises no focus events. The save count of
    ''' Airline_Passenger after two tickets shows new names are added there.
    ''' </summary>
    Private Shared Sub AddTicket(ByVal form As Form, ByVal pnr As String, ByVal ticket As String, ByVal passenger As String, ByVal amount As String)
        Part(Of TextBox)(form, "TextBoxPNR").Text = pnr
        Part(Of TextBox)(form, "TextBoxTicketNo").Text = ticket
        Part(Of ComboBox)(form, "ComboBoxPassengerName").Text = passenger
        form.GetType().GetMethod("ComboBoxPassengerName_LostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
        Part(Of TextBox)(form, "TextBoxAmount").Text = amount
        Part(Of Button)(form, "ButtonAddParticular").PerformClick()
    End Sub

    <Fact>
    Public Sub AnAgencyIsInvoicedThenTheInvoiceIsChangedAndVoidedOnRequest()
        TestDatabase.Fresh()
        ' The mailed invoice is exported there first; README's start steps make the folder.
        IO.Directory.CreateDirectory("D:/Belnelor/ERPReports/OperationReports")
        ' The agency is seeded with type, address and key contact, so the invoice can fill them in
        ' from its code.
        TestDatabase.Scalar("insert into Airline_Agency (AGENCY_CODE, AGENCY_NAME, AGENCY_TYPE, Agency_ADDRESS_1, KeyContactPerson, AgencyActive) values ('A01', 'Sky Travels', 'Travel Agency', '5 Airport Road', 'Mr Alam', 1)")
        ' Administrator logs in as admin and is the default issuer. Karim, logged in as karim, is
        ' the checker, whose department the form looks up.
        TestDatabase.Scalar("insert into Members (MemberName, LoginName, MemberDepartment) values ('Administrator', 'admin', 'Accounts'), ('Karim', 'karim', 'Sales')")
        ' The invoice number is "INV", the two-digit year and a six-digit sequence, starting at
        ' 000001.
        Dim invoice As String = "INV" & Format(Now, "yy") & "000001"
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_CreateInvoice
            form.Show()
            Application.DoEvents()
            Assert.Equal("Administrator", Part(Of ComboBox)(form, "ComboBoxIssuedBy").Text)
            Part(Of ComboBox)(form, "ComboBoxCustomerType").Text = "Agency"
            ' Typing the agency code fills the name and address from Airline_Agency.
            Part(Of TextBox)(form, "TextBoxCutomerID").Text = "A01"
            Assert.Equal("Sky Travels", Part(Of ComboBox)(form, "ComboBoxInvoiceTo").Text)
            Assert.Equal("5 Airport Road", Part(Of TextBox)(form, "TextBoxInvoiceToAddress").Text)
            ' The checker's login name brings up the department from Members.
            Part(Of TextBox)(form, "TextBoxCheckedByID").Text = "karim"
            Assert.Equal("Sales", Part(Of TextBox)(form, "TextBoxCheckedByDepartment").Text)
            AddTicket(form, "ab12cd", "997-1", "Rahim", "12000")
            AddTicket(form, "ab12cd", "997-2", "Karim", "8000")
            ' The grand total is the sum of the two tickets: 12000 + 8000 = 20000.
            Assert.Equal("20000", Part(Of TextBox)(form, "TextBoxGrandTotal").Text)
            ' A new passenger joins the list.
            Assert.Equal(2L, TestDatabase.Scalar("select count(*) from Airline_Passenger"))
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            ' A new invoice is saved unsettled (IsSettled 0) in BDT, with the issuer and checker
            ' stored by login name. The report shown after save lists its tickets.
            Assert.Equal(invoice & " Sky Travels A01 Agency 20000 BDT admin karim 0", TestDatabase.Scalar("select InvoiceNumber || ' ' || InvoiceTo || ' ' || InvoiceToID || ' ' || InvoiceToType || ' ' || InvoiceAmount || ' ' || InvoiceCurrency || ' ' || IssuedBy || ' ' || CheckedBy || ' ' || IsSettled from Airline_Invoice"))
            Assert.Equal({"997-1 Rahim 12000", "997-2 Karim 8000"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Tables(0), "TicketNumber", "PassengerName", "Amount"))
            ' The invoice goes by mail as a PDF.
            Using smtp As New SmtpPeer(SmtpPeer.SelfSignedCertificate())
                TestDatabase.Scalar("insert into EmailCommunication (EmailFor, SMTPHost, SMTPPort, MailFrom, MailSubject, MailBody, NetworkCredentialUserName, NetworkCredentialPassword) values ('Airline Invoice', '127.0.0.1', " & smtp.Port & ", 'office@example.org', 'Invoice', 'Please find the invoice.', 'office', 'secret')")
                ' Any server certificate is accepted only around the send. The callback is reset
                ' to Nothing right after, so later tests are not affected.
                System.Net.ServicePointManager.ServerCertificateValidationCallback = Function(a, b, c, d) True
                Part(Of TextBox)(form, "TextBoxEmailTo").Text = "sky@example.org"
                Part(Of Button)(form, "ButtonSendEmail").PerformClick()
                System.Net.ServicePointManager.ServerCertificateValidationCallback = Nothing
                Assert.Equal("<sky@example.org>", smtp.Messages.Single().Recipients.Single())
                ' The mail carries one recipient and the invoice attached as a PDF named after the
                ' invoice number.
                Assert.Contains("Invoice " & invoice & ".pdf", smtp.Messages.Single().Data)
            End Using
            ' The invoice is picked in the list and its void is asked for.
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            Assert.Equal(invoice, list("InvoiceNumber", 0).Value)
            ' A click on the first row of the invoice list makes that invoice the subject of the
            ' void request.
            form.GetType().GetMethod("DataGridView2_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(0, 0)})
            Part(Of TextBox)(form, "TextBoxVoidRequestFor").Text = "Wrong agency"
            ' A second request for the same invoice is refused with "Request pending". Only the
            ' first request, with its reason, is stored.
            Part(Of Button)(form, "ButtonSendVoidRequest").PerformClick()
            Part(Of TextBox)(form, "TextBoxVoidRequestFor").Text = "Again"
            Part(Of Button)(form, "ButtonSendVoidRequest").PerformClick()
            Assert.Contains("Request pending", prompts.Messages)
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from AlnoLia_VOID_Requests where RequestForm='Invoice'"))
        End Using
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_CreateInvoiceEdit
            form.Show()
            Application.DoEvents()
            ' The pending request brings the invoice up; a ticket is dropped and the change saved.
            Dim pending As DataGridView = Part(Of DataGridView)(form, "DataGridViewPendingRequest")
            ' Clicking the pending request's row header loads its invoice and copies the request's
            ' reason into the edit reason.
            form.GetType().GetMethod("DataGridViewPendingRequest_RowHeaderMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {pending, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
            Assert.Equal(invoice, Part(Of TextBox)(form, "TextBoxInvNo").Text)
            Assert.Equal("Wrong agency", Part(Of TextBox)(form, "TextBoxEditFor").Text)
            Dim items As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Removing the second ticket line recomputes the total to 12000 on the grid alone,
            ' before anything is saved.
            items.Rows.RemoveAt(1)
            Assert.Equal("12000", Part(Of TextBox)(form, "TextBoxGrandTotal").Text)
            Part(Of Button)(form, "ButtonSave").PerformClick()
            ' The save rewrites both the amount and the items, leaving one item row.
            Assert.Equal("12000 1", TestDatabase.Scalar("select InvoiceAmount || ' ' || (select count(*) from Airline_InvoiceItems) from Airline_Invoice"))
            ' Then voided on the request.
            form.GetType().GetMethod("PickRequest", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {0})
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            ' Voiding zeroes the amount and sets InvoiceStatus 0, with the request's reason as
            ' StatusUpdateFor. The request records admin as VoidBy and leaves the pending list.
            Assert.Equal("0 0 Wrong agency", TestDatabase.Scalar("select InvoiceAmount || ' ' || InvoiceStatus || ' ' || StatusUpdateFor from Airline_Invoice"))
            Assert.Equal("admin", TestDatabase.Scalar("select VoidBy from AlnoLia_VOID_Requests"))
            Assert.Equal(0, pending.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
    End Sub
End Class

''' <summary>Airline invoice settlement (Airline_InvoiceCollectionSettlement): what each invoice customer still owes.</summary>
Public Class AirlineSettlementTests
    <Fact>
    Public Sub TheOutstandingReportSetsEachCustomersInvoicesAgainstItsPayments()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_TYPE, CustomerActive, TotalCreditLimit) values ('C1', 'Acme Ltd', 'IC', 1, 50000), ('C2', 'Zed Ltd', 'IC', 1, 0), ('C3', 'Walk In', 'General', 1, 0)")
        ' INV1 has 5000 already settled. The other invoices have no SettlementAmount, which the
        ' report treats as none settled.
        TestDatabase.Scalar("insert into Airline_Invoice (InvoiceNumber, InvoiceTo, InvoiceAmount, SettlementAmount, IsSettled) values ('INV1', 'Acme Ltd', 20000, 5000, 0), ('INV2', 'Acme Ltd', 10000, null, 0), ('INV3', 'Zed Ltd', 4000, null, 0)")
        ' IC1 counts 7000 + 1000 = 8000. IC2 has PaymentStatus 0, and the expected figures show
        ' its 9000 is not counted.
        TestDatabase.Scalar("insert into Airline_Payment_Collection (ReceiptNo, ReceiveFromType, ReceiveFrom, CashPayment, OtherPayment, PaymentStatus) values ('IC1', 'IC', 'Acme Ltd', 7000, 1000, 1), ('IC2', 'IC', 'Acme Ltd', 9000, 0, 0)")
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_InvoiceCollectionSettlement
            form.Show()
            Application.DoEvents()
            AirlineAgencyTests.Part(Of Button)(form, "ButtonCustomerOutstandingReport").PerformClick()
            ' For C1, debit is 20000 + 10000 = 30000, credit 8000, and outstanding 30000 - 8000 =
            ' 22000. Unsettled is 30000 - 5000 = 25000, and available is the 50000 limit minus
            ' 22000 = 28000. C2 has 4000 outstanding against no limit, so -4000. The General
            ' customer is not listed.
            Assert.Equal({"C1 30000 8000 22000 25000 28000", "C2 4000 0 4000 4000 -4000"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Tables(0), "Code", "Debit", "Credit", "Outstanding", "Unsettled", "AvailableBalance"))
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
    End Sub
End Class
