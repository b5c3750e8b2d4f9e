Imports System.Reflection

''' <summary>Airline agency master (Airline_Agency): search, picture, outstanding and ledger reports.</summary>
Public Class AirlineAgencyTests
    ''' <summary>
    ''' Reads a control by property name through reflection, including non-public ones. Friend
    ''' Shared lets other classes in the test assembly call it without an instance.
    ''' </summary>
    Friend Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Flattens a table into one string per row, with the named columns joined by spaces.
    ''' Convert.ToString turns DBNull into an empty string, so an empty RefNo leaves two spaces
    ''' together, as in the ledger's opening line.
    ''' </summary>
    Friend Shared Function Rows(ByVal table As DataTable, ByVal ParamArray columns As String()) As String()
        Return table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) Convert.ToString(r(c))))).ToArray()
    End Function

    ''' <summary>The document on the last report window opened.</summary>
    Friend Shared Function LastReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        ' Last() throws if no Report form is open, so a report button must have been clicked
        ' first. The viewer's ReportSource is cast to the document that holds the report's tables.
        Dim viewer = Part(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(Application.OpenForms.OfType(Of Report)().Last(), "CrystalReportViewer1")
        Return DirectCast(viewer.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
    End Function

    ''' <summary>The agency details the form reads back, blank.</summary>
    Private Const BlankDetails As String = "update Airline_Agency set Agency_ADDRESS_1='', Agency_ADDRESS_2='', Agency_ADDRESS_CITY='', Agency_ADDRESS_ZIPCODE='', Agency_ADDRESS_COUNTRY='', AGENCY_TELEPHONE='', Agency_FAX='', Agency_MOBILE='', AGENCY_EMAIL='', Agency_WEB='', Agency_VAT_REG_NO='', BillingType='', Zone='', IATABSPBDLimit='', TotalBankGuarantee='', Bank1Name='', Bank1Branch='', Bank1GuranteeAmount=0, Bank1GuaranteeExpireDate='2026-01-01 00:00:00', Bank2Name='', Bank2Branch='', Bank2GuranteeAmount=0, Bank2GuaranteeExpireDate='2026-01-01 00:00:00', Bank3Name='', Bank3Branch='', Bank3GuranteeAmount=0, Bank3GuaranteeExpireDate='2026-01-01 00:00:00', Bank4Name='', Bank4Branch='', Bank4GuranteeAmount=0, Bank4GuaranteeExpireDate='2026-01-01 00:00:00'"

    <Fact>
    Public Sub AnAgencysOutstandingAndLedgerFollowItsInvoicesAndReceipts()
        TestDatabase.Fresh()
        ' A01 has a limit of 80000, an opening amount of 1000 and a binary image value. A02 has a
        ' limit of 5000, nothing opening and no image.
        TestDatabase.Scalar("insert into Airline_Agency (AGENCY_CODE, AGENCY_NAME, AGENCY_TYPE, AGENCY_TITLE, AgencyActive, TotalCreditLimit, OpeningAmount, AGENCY_IMAGE) values ('A01', 'Sky Travels', 'Travel Agency', 'Mr', 1, 80000, 1000, x'89504e470d0a1a0a0000000d49484452000000010000000108000000003a7e9b550000000a49444154789c636000000002000148afa4710000000049454e44ae426082'), ('A02', 'Blue Tours', 'Travel Agency', 'Mr', 1, 5000, 0, null)")
        ' The update has no where clause, so the blank details apply to both agencies.
        TestDatabase.Scalar(BlankDetails)
        ' Sky Travels has no third or fourth bank: their columns are empty.
        TestDatabase.Scalar("update Airline_Agency set Bank3Name=null, Bank3Branch=null, Bank3GuranteeAmount=null, Bank3GuaranteeExpireDate=null, Bank4Name=null, Bank4Branch=null, Bank4GuranteeAmount=null, Bank4GuaranteeExpireDate=null where AGENCY_CODE='A01'")
        ' Both invoices belong to A01: 12000 falls before the ledger's start date and 3000 falls
        ' inside it.
        TestDatabase.Scalar("insert into Airline_Invoice (InvoiceNumber, InvoiceTo, InvoiceToID, InvoiceAmount, InvoiceDate) values ('INV1', 'Sky Travels', 'A01', 12000, '2026-01-10 00:00:00'), ('INV2', 'Sky Travels', 'A01', 3000, '2026-02-10 00:00:00')")
        ' MR2 carries PaymentStatus 0, and its 900 is absent from both the outstanding and the
        ' ledger figures below.
        TestDatabase.Scalar("insert into Airline_Payment_Collection (ReceiptNo, ReceiveFromType, ReceiveFromID, ReceiveFrom, CashPayment, OtherPayment, ReceiveDate, PaymentStatus) values ('MR1', 'MR', 'A01', 'Sky Travels', 5000, 0, '2026-01-20 00:00:00', 1), ('MR2', 'MR', 'A01', 'Sky Travels', 900, 0, '2026-01-21 00:00:00', 0)")
        Dim outstanding As DataTable = Nothing
        ' The table is added before the form opens so the TableClearing handler can be attached to
        ' it.
        ds.Tables.Add("AgentLedger")
        ' Whenever AgentLedger is cleared while it still holds rows, a copy of those rows is kept.
        ' That way the outstanding rows can be checked even after the table is emptied again.
        AddHandler ds.Tables("AgentLedger").TableClearing, Sub(sender, e) If e.Table.Rows.Count > 0 Then outstanding = e.Table.Copy()
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_Agency
            form.Show()
            Application.DoEvents()
            ' Search: the name column picked by a click, then the typed text.
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Clicking a cell in the AgencyName column picks that column as the one the search
            ' text is matched against.
            form.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(list.Columns("AgencyName").Index, 0)})
            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "blue"
            ' "blue" finds Blue Tours despite the capital letter. Sky Travels is hidden rather
            ' than removed, so only visible rows are counted.
            Assert.Equal({"A02"}, list.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible AndAlso Not r.IsNewRow).Select(Function(r) CStr(r.Cells("Code").Value)).ToArray())

            Part(Of Button)(form, "ButtonAgencyOutstanding").PerformClick()
            ' For A01, debit is 12000 + 3000 = 15000 and credit is 5000, so outstanding is 1000 +
            ' 15000 - 5000 = 11000 and available is 80000 - 11000 = 69000. A02 has no movements,
            ' so its whole 5000 is available.
            Assert.Equal({"A01 Sky Travels 1000 15000 5000 11000 69000", "A02 Blue Tours 0 0 0 0 5000"}, Rows(outstanding, "Code", "Name", "OpeningAmount", "Debit", "Credit", "Outstanding", "AvailableBalance"))

            Part(Of TextBox)(form, "TextBoxCode").Text = "A01"
            Part(Of DateTimePicker)(form, "DateTimePickerFrom").Value = New Date(2026, 1, 15)
            Part(Of DateTimePicker)(form, "DateTimePickerTo").Value = New Date(2026, 2, 28)
            Part(Of Button)(form, "ButtonAgentLedger").PerformClick()
            Dim ledger As DataTable = LastReport().Tables(0)
            ' The opening balance is 1000 plus the 12000 invoiced before 15 January, so 13000. MR1
            ' then takes it to 8000 and INV2 to 11000, listed in date order.
            Assert.Equal({"Opening Balance  13000 0 13000", "Payment MR MR1 0 5000 8000", "Invoice INV2 3000 0 11000"}, Rows(ledger, "Particulars", "RefNo", "Debit", "Credit", "Balance"))

            ' The agency loaded is updated in place: a second guarantee raises its limit.
            Part(Of TextBox)(form, "TextBoxBank2GuranteeAmount").Text = "5000"
            ' The other guarantee and credit fields were loaded blank or zero, so the second
            ' guarantee alone makes the limit 5000.
            Assert.Equal("5000", Part(Of TextBox)(form, "TextBoxTotalCreditLimit").Text)
            Part(Of Button)(form, "ButtonSave").PerformClick()
            ' There are still two agencies, so the save updated A01 instead of inserting a new
            ' row.
            Assert.Equal("2 5000 5000", TestDatabase.Scalar("select (select count(*) from Airline_Agency) || ' ' || Bank2GuranteeAmount || ' ' || TotalCreditLimit from Airline_Agency where AGENCY_CODE='A01'"))
            ' The logo is removed from the agency.
            Part(Of Button)(form, "ButtonDeleteImage").PerformClick()
            Assert.Null(Part(Of PictureBox)(form, "PictureBoxMember").Image)
            ' The image column is set to null rather than to an empty value.
            Assert.Equal(DBNull.Value, TestDatabase.Scalar("select AGENCY_IMAGE from Airline_Agency where AGENCY_CODE='A01'"))
            ' Closing the report windows opened here keeps them out of any later lookup of the
            ' last report.
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
            ' "rror" matches both "Error" and "error" anywhere in a message.
            Assert.DoesNotContain(prompts.Messages, Function(m) m.Contains("rror"))
        End Using
    End Sub

    <Fact>
    Public Sub TheGuaranteeMailGoesToTheBoxAndTheTickedAgencies()
        TestDatabase.Fresh()
        ' Every e-mail starts blank; the update below gives each agency one.
        TestDatabase.Scalar("insert into Airline_Agency (AGENCY_CODE, AGENCY_NAME, AGENCY_EMAIL, AgencyActive) values ('A01', 'Sky Travels', '', 1), ('A02', 'Blue Tours', '', 1)")
        TestDatabase.Scalar(BlankDetails)
        ' Each address is the first word of the agency name in lower case, before a fixed domain.
        ' That gives A02 the address checked at the end.
        TestDatabase.Scalar("update Airline_Agency set AGENCY_TITLE='', AGENCY_TYPE='', AGENCY_EMAIL=lower(substr(AGENCY_NAME, 1, instr(AGENCY_NAME, ' ') - 1)) || '@example.org'")
        ' SmtpPeer is given a self-signed certificate, and it is disposed only after its messages
        ' have been checked.
        Using smtp As New SmtpPeer(SmtpPeer.SelfSignedCertificate()), prompts As New Prompts(DialogResult.Yes)
            TestDatabase.Scalar("insert into EmailCommunication (EmailFor, SMTPHost, SMTPPort, MailFrom, MailTo, MailSubject, MailBody, NetworkCredentialUserName, NetworkCredentialPassword) values ('Agency Bank Guarantee Expire', '127.0.0.1', " & smtp.Port & ", 'office@example.org', 'accounts@example.org', 'Guarantee', 'Your guarantee expires', 'office', 'secret')")
            ' The callback accepts the peer's self-signed certificate. The Finally sets it back to
            ' Nothing so it does not carry into other tests.
            System.Net.ServicePointManager.ServerCertificateValidationCallback = Function(a, b, c, d) True
            Try
                Using form As New Airline_Agency
                    form.Show()
                    Application.DoEvents()
                    ' The box address comes from the EmailCommunication row as the form loads.
                    Assert.Equal("accounts@example.org", Part(Of TextBox)(form, "TextBoxEmailTo").Text)
                    Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                    ' Only A02 is ticked, so A01 gets no mail.
                    list.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Code").Value) = "A02").Cells("SelectAgent").Value = True
                    Part(Of TextBox)(form, "TextBoxEMailSubject").Text = "Guarantee expires next month"
                    ' The e-mail page is not the one on top, so its buttons are clicked through their handlers.
                    form.GetType().GetMethod("ButtonSendEmail_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                    ' The save handler writes the typed subject back to EmailCommunication, which
                    ' the last assertion checks.
                    form.GetType().GetMethod("ButtonEmailSave_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                End Using
            Finally
                System.Net.ServicePointManager.ServerCertificateValidationCallback = Nothing
            End Try
            ' The configured box comes first, then the ticked agency, each as an envelope
            ' recipient on the peer.
            Assert.Equal({"<accounts@example.org>", "<blue@example.org>"}, smtp.Messages.SelectMany(Function(m) m.Recipients).ToArray())
            ' The typed subject, not the stored one, went into the first message.
            Assert.Contains("Guarantee expires next month", smtp.Messages(0).Data)
            Assert.Equal("Guarantee expires next month", TestDatabase.Scalar("select MailSubject from EmailCommunication"))
        End Using
    End Sub
End Class
