Imports System.Reflection

''' <summary>Airline void request review (Airline_VoidRequest): pending requests are voided or turned down.</summary>
Public Class AirlineVoidRequestTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return AirlineAgencyTests.Part(Of T)(form, name)
    End Function

    <Fact>
    Public Sub ARequestedReceiptIsVoidedAndAParcelsRequestTurnedDown()
        TestDatabase.Fresh()
        ' A receipt paid by customer C1, still active with PaymentStatus 1.
        TestDatabase.Scalar("insert into Airline_Payment_Collection (ReceiptNo, ReceiveDate, ReceiveFromType, ReceiveFrom, ReceiveFromID, CashPayment, PaymentStatus) values ('MR1', '2026-01-05 00:00:00', 'MP', 'Acme Ltd', 'C1', 5000, 1)")
        ' Two customers with the same name, each at 1000, so a voided payment must go back only to
        ' the one with the receipt's code.
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CurrentCredit) values ('C1', 'Acme Ltd', 1000), ('C2', 'Acme Ltd', 1000)")
        TestDatabase.Scalar("insert into Airline_Mail_Parcel (ParcelID, ParcelDate, ParcelSender, NetBill, Active) values ('7', '2026-01-05 00:00:00', 'Rahim', 800, 1)")
        ' One pending void request for the receipt and one for the parcel, in that order.
        TestDatabase.Scalar("insert into AlnoLia_VOID_Requests (Module, RequestForm, ID, Date, RequestFor, EntryBy) values ('Airline', 'PaymentCollection', 'MR1', '2026-01-05 00:00:00', 'Double entry', 'karim'), ('Airline', 'MailParcel', '7', '2026-01-05 00:00:00', 'Wrong weight', 'karim')")
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_VoidRequest
            form.Show()
            Application.DoEvents()
            Dim pending As DataGridView = Part(Of DataGridView)(form, "DataGridViewPendingRequest")
            Assert.Equal({"PaymentCollection MR1", "MailParcel 7"}, pending.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("RequestForm").Value & " " & r.Cells("ID").Value).ToArray())
            ' The handler is private and is fired by reflection; the event args name column 0 and
            ' row 0, the first pending request.
            Dim pick As MethodInfo = form.GetType().GetMethod("DataGridViewPendingRequest_CellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic)
            pick.Invoke(form, {pending, New DataGridViewCellEventArgs(0, 0)})
            Dim receipts As DataGridView = Part(Of DataGridView)(form, "DataGridViewPaymentCollection")
            ' A PaymentCollection request shows the receipt grid holding that receipt.
            Assert.True(receipts.Visible)
            Assert.Equal("MR1 Acme Ltd 5000", receipts("ReceiptNo", 0).Value & " " & receipts("ReceiveFrom", 0).Value & " " & receipts("CashPayment", 0).Value)
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            ' Voiding sets the status to 0, copies the request's reason as the update reason, and
            ' records the current user.
            Assert.Equal("0 Double entry admin", TestDatabase.Scalar("select PaymentStatus || ' ' || PaymentStatusUpdateFor || ' ' || PaymentStatusUpdateBy from Airline_Payment_Collection"))
            ' The customer on the receipt owes again what it had paid, not another one of the same name.
            Assert.Equal("C1 6000, C2 1000", TestDatabase.Scalar("select group_concat(CUSTOMER_CODE || ' ' || CurrentCredit, ', ') from Customer"))
            ' The voided request leaves the pending list.
            Assert.Equal({"MailParcel 7"}, pending.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("RequestForm").Value & " " & r.Cells("ID").Value).ToArray())

            ' Row 0 is now the parcel request, because the receipt's request has gone.
            pick.Invoke(form, {pending, New DataGridViewCellEventArgs(0, 0)})
            Assert.True(Part(Of DataGridView)(form, "DataGridViewMailParcel").Visible)
            Part(Of TextBox)(form, "TextBoxPaymentStatusUpdateFor").Text = "Weight is right"
            ' Cancel turns the request down: the parcel stays active and the request takes the
            ' typed remark.
            Part(Of Button)(form, "ButtonCancel").PerformClick()
            ' Adding 0 makes the stored flag a number, so it compares equal to a Long 1.
            Assert.Equal(1L, TestDatabase.Scalar("select Active + 0 from Airline_Mail_Parcel"))
            Assert.Equal("C Weight is right admin", TestDatabase.Scalar("select RequestStatus || ' ' || Remarks || ' ' || VoidBy from AlnoLia_VOID_Requests where RequestForm='MailParcel'"))
            ' With both requests handled, nothing is pending.
            Assert.Equal(0, pending.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
    End Sub
End Class
