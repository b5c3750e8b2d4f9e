Imports System.Reflection

''' <summary>Airline mail parcel dues (Airline_MailParcel_Payment): a corporate customer pays its parcels' dues.</summary>
Public Class AirlineDuesTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return AirlineAgencyTests.Part(Of T)(form, name)
    End Function

    <Fact>
    Public Sub ACustomersDuesArePaidInTurnAndReceipted()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_TYPE, CustomerActive) values ('C1', 'Acme Ltd', 'Corporate', 1), ('C2', 'Zed Ltd', 'Corporate', 1)")
        ' The first customer has two parcels, 500 and 400, dated two minutes and one minute ago,
        ' so their order is fixed. The third parcel, of 300, belongs to the other customer.
        TestDatabase.Scalar("insert into Airline_Mail_Parcel (ParcelID, ParcelDate, ParcelSender, ParcelSenderType, NetBill, Due, Active) values ('1', datetime('now','localtime','-2 minutes'), 'Acme Ltd', 'Corporate', 500, 500, 1), ('2', datetime('now','localtime','-1 minutes'), 'Acme Ltd', 'Corporate', 400, 400, 1), ('3', datetime('now','localtime'), 'Zed Ltd', 'Corporate', 300, 300, 1)")
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_MailParcel_Payment
            form.Show()
            Application.DoEvents()
            Dim dues As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' With no customer chosen, every parcel with a due is listed.
            Assert.Equal(3, dues.Rows.Count)
            ' Picking a customer narrows the list to its parcels and copies its name into the
            ' paid-by box.
            Part(Of ComboBox)(form, "ComboBoxCustomer").Text = "Acme Ltd"
            Assert.Equal({"1", "2"}, dues.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ParcelID").Value)).ToArray())
            Assert.Equal("Acme Ltd", Part(Of TextBox)(form, "TextBoxPaymentBy").Text)
            ' Unselect-all empties the parcel ID box. Select-all then sums the dues of the listed
            ' parcels: 500 + 400 = 900.
            form.GetType().GetMethod("LabelUnselectAll_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Assert.Equal("", Part(Of TextBox)(form, "TextBoxParcelID").Text)
            form.GetType().GetMethod("LabelSelectAl_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Assert.Equal("900", Part(Of TextBox)(form, "TextBoxCreditAmount").Text)
            ' Paying 700 against 900 is spread over the parcels oldest first: 500 clears parcel 1
            ' and the remaining 200 goes to parcel 2.
            Part(Of TextBox)(form, "TextBoxCashPayment").Text = "700"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' The receipt is "MP", the two-digit year and an eight-digit sequence. Each parcel's
            ' share is stored as its own adjustment row under it.
            Dim receipt As String = "MP" & Format(Now, "yy") & "00000001"
            Assert.Equal("1 500|2 200", TestDatabase.Scalar("select group_concat(ParcelID || ' ' || CashPayment, '|') from Airline_PaymentAdjustment where ReceiptNumber='" & receipt & "'"))
            ' Parcel 2 still owes 200.
            Assert.Equal({"2"}, dues.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ParcelID").Value)).ToArray())
            ' Parcel 2 stays in the dues list with 400 - 200 = 200 left.
            Assert.Equal("200", CStr(dues("Credit", 0).Value))
            ' The receipt of the payment clicked in the list.
            Dim payments As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            ' A click on the first payment row selects that receipt for printing.
            form.GetType().GetMethod("DataGridView2_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {payments, New DataGridViewCellEventArgs(0, 0)})
            Part(Of Button)(form, "ButtonPrintMoneyReceipt").PerformClick()
            ' The money receipt prints one line per parcel the payment settled, with the sender
            ' beside each.
            Assert.Equal({"1 500 Acme Ltd", "2 200 Acme Ltd"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Tables(0), "ParcelID", "CashPayment", "ParcelSender"))
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
    End Sub
End Class
