Imports System.Reflection

''' <summary>Airline: an agency's payment against its invoice is collected on a money receipt (Airline_Payment_Collection).</summary>
Public Class AirlineCollectionTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AnAgencyPaysItsInvoiceOnAMoneyReceipt()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Airline_Agency (AGENCY_CODE, AGENCY_NAME, AGENCY_TELEPHONE, AgencyActive) values ('A01', 'Sky Travels', '01711000000', 1)")
        TestDatabase.Scalar("insert into Airline_Branch (Branch, Location) values ('Dhaka Office', 'Dhaka Airport')")
        ' Opened as Main's EBT/MR > MR Payment Collection does, without Main as MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_Payment_Collection
            Part(Of ComboBox)(form, "ComboBoxReceiptSample").Text = "Money Receipt - MR"
            Part(Of ComboBox)(form, "ComboBoxReceiptSample").Enabled = False
            form.Show()
            Application.DoEvents()
            Assert.Equal("MR", Part(Of TextBox)(form, "TextBoxReceiptSampleID").Text)
            Part(Of ComboBox)(form, "ComboBoxReceiveFrom").Text = "Sky Travels"
            Assert.Equal("01711000000", Part(Of TextBox)(form, "TextBoxReceiveFromContact").Text)
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "INV-7"
            Part(Of ComboBox)(form, "ComboboxCurrency").Text = "BDT"
            Part(Of ComboBox)(form, "ComboBoxBranch").Text = "Dhaka Office"
            Part(Of TextBox)(form, "TextBoxCashPayment").Text = "5000"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal("Do you want to save this record?", prompts.Messages.First())
            Dim receipt As String = "MR" & Format(Now, "yy") & "00000001"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal(receipt, grid("ReceiptNo", 0).Value)
            Assert.Equal("", Part(Of TextBox)(form, "TextBoxCashPayment").Text)
            Assert.Equal("", Part(Of ComboBox)(form, "ComboBoxReceiveFrom").Text)
            Assert.Equal(receipt & " MR Sky Travels A01 INV-7 BDT 5000 0 1 admin", TestDatabase.Scalar("select ReceiptNo || ' ' || ReceiveFromType || ' ' || ReceiveFrom || ' ' || ReceiveFromID || ' ' || InvoiceNumber || ' ' || Currency || ' ' || CashPayment || ' ' || OtherPayment || ' ' || PaymentStatus || ' ' || EntryBy from Airline_Payment_Collection"))
        End Using
    End Sub
End Class
