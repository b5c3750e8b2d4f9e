Imports System.Reflection

''' <summary>Airline: an agency's payment against its invoice is collected on a money receipt (Airline_Payment_Collection).</summary>
Public Class AirlineCollectionTests
    ''' <summary>
    ''' Reads a control by property name, whether public or not. A WinForms designer control in VB
    ''' is reached this way as a property. A wrong type throws on DirectCast; an unknown name makes
    ''' GetProperty return Nothing, and GetValue then fails.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AnAgencyPaysItsInvoiceOnAMoneyReceipt()
        TestDatabase.Fresh()
        ' An agency and a branch are seeded. The receipt later picks these up by name.
        TestDatabase.Scalar("insert into Airline_Agency (AGENCY_CODE, AGENCY_NAME, AGENCY_TELEPHONE, AgencyActive) values ('A01', 'Sky Travels', '01711000000', 1)")
        TestDatabase.Scalar("insert into Airline_Branch (Branch, Location) values ('Dhaka Office', 'Dhaka Airport')")
        ' Opened as Main's EBT/MR > MR Payment Collection does, without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_Payment_Collection
            ' The receipt sample is set and locked before Show, as the menu does.
            ' TextBoxReceiptSampleID then reads "MR" once the form loads.
            Part(Of ComboBox)(form, "ComboBoxReceiptSample").Text = "Money Receipt - MR"
            Part(Of ComboBox)(form, "ComboBoxReceiptSample").Enabled = False
            form.Show()
            Application.DoEvents()
            Assert.Equal("MR", Part(Of TextBox)(form, "TextBoxReceiptSampleID").Text)
            ' Choosing the agency by name fills its telephone into the contact box.
            Part(Of ComboBox)(form, "ComboBoxReceiveFrom").Text = "Sky Travels"
            Assert.Equal("01711000000", Part(Of TextBox)(form, "TextBoxReceiveFromContact").Text)
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "INV-7"
            Part(Of ComboBox)(form, "ComboboxCurrency").Text = "BDT"
            Part(Of ComboBox)(form, "ComboBoxBranch").Text = "Dhaka Office"
            Part(Of TextBox)(form, "TextBoxCashPayment").Text = "5000"
            ' Save asks for confirmation first. Prompts records that question as its first message
            ' and answers it with Yes.
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal("Do you want to save this record?", prompts.Messages.First())
            ' The receipt number is the receipt sample ID, the two-digit year and an eight-digit
            ' sequence, starting at 00000001.
            Dim receipt As String = "MR" & Format(Now, "yy") & "00000001"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal(receipt, grid("ReceiptNo", 0).Value)
            ' After a save the entry boxes are cleared for the next receipt.
            Assert.Equal("", Part(Of TextBox)(form, "TextBoxCashPayment").Text)
            Assert.Equal("", Part(Of ComboBox)(form, "ComboBoxReceiveFrom").Text)
            ' The saved row carries the agency code as ReceiveFromID and OtherPayment 0 when
            ' nothing else is paid. It also holds PaymentStatus 1 and the logged-in admin as
            ' EntryBy.
            Assert.Equal(receipt & " MR Sky Travels A01 INV-7 BDT 5000 0 1 admin", TestDatabase.Scalar("select ReceiptNo || ' ' || ReceiveFromType || ' ' || ReceiveFrom || ' ' || ReceiveFromID || ' ' || InvoiceNumber || ' ' || Currency || ' ' || CashPayment || ' ' || OtherPayment || ' ' || PaymentStatus || ' ' || EntryBy from Airline_Payment_Collection"))
        End Using
    End Sub

    <Fact>
    Public Sub AMailParcelCustomersReceiptIsVoidedAndUnvoided()
        TestDatabase.Fresh()
        ' Two customers share one name on purpose. Restoring credit by name instead of by code
        ' would then show up as C2 changing too.
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CurrentCredit) values ('C1', 'Acme Ltd', 2000), ('C2', 'Acme Ltd', 5000)")
        ' An MP receipt of 3000 from C1, dated today and still valid, is the one this test voids
        ' and unvoids.
        TestDatabase.Scalar("insert into Airline_Payment_Collection (ReceiptNo, ReceiveDate, ReceiveFromType, ReceiveFrom, ReceiveFromID, CashPayment, OtherPayment, PaymentStatus) values ('MP2600000001', '" & Format(Date.Today, "yyyy-MM-dd") & " 00:00:00', 'MP', 'Acme Ltd', 'C1', 3000, 0, 1)")
        ' A money receipt (MR) voided the same day belongs to the MR variant's report.
        TestDatabase.Scalar("insert into Airline_Payment_Collection (ReceiptNo, ReceiveDate, ReceiveFromType, ReceiveFrom, CashPayment, OtherPayment, PaymentStatus, PaymentStatusUpdateOn) values ('MR2600000001', '" & Format(Date.Today, "yyyy-MM-dd") & " 00:00:00', 'MR', 'Sky Travels', 100, 0, 0, '" & Format(Date.Today, "yyyy-MM-dd") & " 00:00:00')")
        TestDatabase.Scalar("insert into EmailCommunication (EmailFor, MailTo) values ('Airline MP Payment Collection Void', 'old@acme.com')")
        ' Opened as Main's Edit > MP does.
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_Payment_Collection_Edit
            ' The caption is set before Show because it chooses the MP variant, which governs both
            ' the mail recipients loaded and the receipts listed.
            form.Text = "Edit MP"
            form.Show()
            Application.DoEvents()
            ' The recipients saved here are the ones the MP variant loads and mails to.
            Assert.Equal("old@acme.com", Part(Of TextBox)(form, "TextBoxEmailTo").Text)
            Part(Of TextBox)(form, "TextBoxEmailTo").Text = "void@acme.com"
            ' Saving the mail box writes the new address over the stored row for the MP void mail.
            Part(Of Button)(form, "ButtonEmailSave").PerformClick()
            Assert.Equal("void@acme.com", TestDatabase.Scalar("select MailTo from EmailCommunication where EmailFor='Airline MP Payment Collection Void'"))
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The row-header double-click handler is private. It is fetched once and invoked
            ' twice, once to void and once to unvoid.
            Dim pick As MethodInfo = form.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' The current cell is put on the first receipt before the handler runs, as a real
            ' double-click would leave it.
            grid.CurrentCell = grid("ReceiptNo", 0)
            ' Column index -1 is the row header. Row 0 is the MP receipt, and the click count is
            ' 2.
            pick.Invoke(form, {grid, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            ' Voiding gives C1 back what the receipt took: 2000 + 3000 = 5000. C2 already stood at
            ' 5000, which is why the same-name check needs C1's starting 2000.
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            ' Only the customer on the receipt owes again what it had paid, not another one of the same name.
            Assert.Equal("C1 5000, C2 5000", TestDatabase.Scalar("select group_concat(CUSTOMER_CODE || ' ' || CurrentCredit, ', ') from Customer"))
            Part(Of Button)(form, "ButtonVOIDReport").PerformClick()
            ' Only the MP receipt appears in the money-receipt subreport, not the MR one voided
            ' the same day.
            Assert.Equal({"MP2600000001"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Subreports("SubReportMoneyReceipt").Tables(0), "ReceiptNo"))
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
            ' Picking the same receipt again and pressing Void a second time undoes the void. C1
            ' drops back by the 3000 to 2000.
            grid.CurrentCell = grid("ReceiptNo", 0)
            pick.Invoke(form, {grid, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            Assert.Equal("C1 2000, C2 5000", TestDatabase.Scalar("select group_concat(CUSTOMER_CODE || ' ' || CurrentCredit, ', ') from Customer"))
        End Using
    End Sub
End Class
