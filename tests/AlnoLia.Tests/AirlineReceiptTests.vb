Imports System.Reflection

''' <summary>Airline money receipts: excess baggage (EBT) at the counter, invoice (IC) and mail parcel (MP) customers' payments.</summary>
Public Class AirlineReceiptTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return AirlineAgencyTests.Part(Of T)(form, name)
    End Function

    <Fact>
    Public Sub APassengerPaysExcessBaggageOnAMoneyReceipt()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Airline_City (CityCode, CityName) values ('DAC', 'Dhaka'), ('CXB', 'Coxsbazar')")
        TestDatabase.Scalar("insert into Airline_Branch (Branch, Location) values ('Dhaka Office', 'Dhaka Airport')")
        TestDatabase.Scalar("insert into Airline_ExcessBaggageRates (FlightNo, ORG, DEST, AmtPerExcessWeight, PerKg) values ('BG101', 'DAC', 'CXB', 500, 5)")
        ' Prompts is created with DialogResult.Yes, so the form's save confirmation is answered
        ' Yes and no dialog blocks the test; both objects are disposed at the end of the block.
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_Payment_Collection
            ' The receipt kind is chosen before Show, so the form's load code already sees the EBT
            ' sample with its "EC" prefix.
            Part(Of ComboBox)(form, "ComboBoxReceiptSample").Text = "EBT Collection - EC"
            form.Show()
            ' Pumping messages lets the load handlers finish filling the lists before the fields
            ' are set.
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxBranch").Text = "Dhaka Office"
            Part(Of ComboBox)(form, "ComboBoxReceiveFrom").Text = "Rahim"
            Part(Of TextBox)(form, "TextBoxPNR").Text = "ab12cd"
            ' Setting Text does not move focus, so the private LostFocus handler is called by
            ' reflection; it is expected to upper-case the PNR.
            form.GetType().GetMethod("TextBoxPNR_LostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Assert.Equal("AB12CD", Part(Of TextBox)(form, "TextBoxPNR").Text)
            Part(Of ComboBox)(form, "ComboBoxORG").Text = "DAC"
            Part(Of ComboBox)(form, "ComboBoxDEST").Text = "CXB"
            Part(Of TextBox)(form, "TextBoxExcessWeight").Text = "12"
            Part(Of TextBox)(form, "TextBoxFlightNo").Text = "BG101"
            ' The seeded rate is 500 per 5 kg, so 12 kg is expected to come to 500 / 5 × 12 =
            ' 1200.
            Assert.Equal("1200", Part(Of Label)(form, "LabelDueAmount").Text)
            Part(Of ComboBox)(form, "ComboboxCurrency").Text = "BDT"
            Part(Of TextBox)(form, "TextBoxCashPayment").Text = "1000"
            Part(Of TextBox)(form, "TextBoxOtherPayment").Text = "200"
            ' The total is the cash 1000 plus the other payment 200, shown with a thousands
            ' separator and two decimals.
            Assert.Equal("1,200.00", Part(Of Label)(form, "LabelTotalAmount").Text)
            Part(Of ComboBox)(form, "ComboBoxOtherPaymentMethod").Text = "Bank Card"
            Part(Of CheckBox)(form, "CheckBoxDisplayReport").Checked = True
            ' The receipt's rows, read as the form empties its table once the receipt is shown.
            Dim printed As DataTable = Nothing
            ' A handler can only be attached to a table that exists, so an empty PaymentReport
            ' table is added to the shared set when it has none yet.
            If ds.Tables("PaymentReport") Is Nothing Then ds.Tables.Add("PaymentReport")
            ' The copy is taken only while the table still has rows, so a later clear of the
            ' already empty table does not overwrite the captured receipt with nothing.
            AddHandler ds.Tables("PaymentReport").TableClearing, Sub(s, e) If e.Table.Rows.Count > 0 Then printed = e.Table.Copy()
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' On a fresh database the first receipt is expected to be the prefix, then the
            ' two-digit current year, then an eight-digit serial starting at 1.
            Dim receipt As String = "EC" & Format(Now, "yy") & "00000001"
            ' The columns are joined into one string, so a single Scalar call checks the whole
            ' saved row. The select has no filter because the fresh table should hold only this
            ' receipt.
            Assert.Equal(receipt & " Passenger Rahim AB12CD BG101 12 DAC CXB 1000 200", TestDatabase.Scalar("select ReceiptNo || ' ' || ReceiveFromType || ' ' || ReceiveFrom || ' ' || PNR || ' ' || FlightNumber || ' ' || ExcessWeight || ' ' || ORG || ' ' || DEST || ' ' || CashPayment || ' ' || OtherPayment from Airline_Payment_Collection"))
            ' The money receipt was shown, and the form cleared for the next passenger.
            Assert.Equal({receipt & " Rahim"}, AirlineAgencyTests.Rows(printed, "ReceiptNo", "ReceiveFrom"))
            ' An empty PNR box shows that the form reset itself after saving.
            Assert.Equal("", Part(Of TextBox)(form, "TextBoxPNR").Text)
            ' The excess baggage report of the day lists the receipt.
            Part(Of Button)(form, "ButtonExcessBaggage").PerformClick()
            ' The report's TotalPayment is the cash plus the other payment, 1000 + 200 = 1200.
            Assert.Equal({receipt & " 1200"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Tables(0), "ReceiptNo", "TotalPayment"))
            ' Report windows opened by the save and the button are closed before the form is
            ' disposed.
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
    End Sub

    <Fact>
    Public Sub AnOtherCustomerPaysOnAMoneyReceipt()
        TestDatabase.Fresh()
        ' Both customers share a name and start at 5000, so a debit matched on the name instead of
        ' the code would show up on C2 as well.
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CurrentCredit) values ('C1', 'Acme Ltd', 5000), ('C2', 'Acme Ltd', 5000)")
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_Payment_Collection
            Part(Of ComboBox)(form, "ComboBoxReceiptSample").Text = "Others Collection - OC"
            form.Show()
            Application.DoEvents()
            Part(Of TextBox)(form, "TextBoxCode").Text = "C1"
            Part(Of ComboBox)(form, "ComboboxCurrency").Text = "BDT"
            Part(Of TextBox)(form, "TextBoxCashPayment").Text = "3000"
            Part(Of CheckBox)(form, "CheckBoxDisplayReport").Checked = True
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' Typing the code is enough: the name and ID are expected to come from the Customer
            ' row for C1.
            Assert.Equal("Customer Acme Ltd C1 3000", TestDatabase.Scalar("select ReceiveFromType || ' ' || ReceiveFrom || ' ' || ReceiveFromID || ' ' || CashPayment from Airline_Payment_Collection"))
            ' Only the customer on the receipt pays, not another one of the same name.
            Assert.Equal("C1 2000, C2 5000", TestDatabase.Scalar("select group_concat(CUSTOMER_CODE || ' ' || CurrentCredit, ', ') from Customer"))
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
    End Sub

    ''' <summary>
    ''' The theory runs once for each form, with the customer type and receipt prefix that form
    ''' uses.
    ''' </summary>
    <Theory>
    <InlineData(GetType(Airline_Payment_Collection_IC), "IC")>
    <InlineData(GetType(Airline_Payment_Collection_MailParcel), "MP")>
    Public Sub ACustomerPaysAgainstItsAccountAndTheCollectionIsReported(ByVal formType As Type, ByVal code As String)
        TestDatabase.Fresh()
        ' The customer type equals the code the form filters by, and the two mobile numbers
        ' differ, so the contact box shows which customer was picked.
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_TYPE, CUSTOMER_MOBILE, CustomerActive, CurrentCredit) values ('C1', 'Acme Ltd', '" & code & "', '01711000000', 1, 5000), ('C2', 'Acme Ltd', '" & code & "', '01811000000', 1, 5000)")
        ' Both forms are created by type and handled as a plain Form, because every control is
        ' reached by name through Part.
        Using prompts As New Prompts(DialogResult.Yes), form As Form = DirectCast(Activator.CreateInstance(formType), Form)
            form.Show()
            Application.DoEvents()
            ' The receive-from type is set first, so the code lookup searches customers of that
            ' type.
            Part(Of ComboBox)(form, "ComboboxReceiveFromType").Text = code
            Part(Of TextBox)(form, "TextBoxCode").Text = "C1"
            Assert.Equal("Acme Ltd", Part(Of ComboBox)(form, "ComboBoxReceiveFrom").Text)
            Assert.Equal("01711000000", Part(Of TextBox)(form, "TextBoxReceiveFromContact").Text)
            Part(Of TextBox)(form, "TextBoxCashPayment").Text = "3000"
            Part(Of CheckBox)(form, "CheckBoxDisplayReport").Checked = True
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Dim receipt As String = code & Format(Now, "yy") & "00000001"
            Assert.Equal(receipt & " " & code & " Acme Ltd C1 3000", TestDatabase.Scalar("select ReceiptNo || ' ' || ReceiveFromType || ' ' || ReceiveFrom || ' ' || ReceiveFromID || ' ' || CashPayment from Airline_Payment_Collection"))
            ' Only the customer on the receipt pays, not another one of the same name.
            Assert.Equal("C1 2000, C2 5000", TestDatabase.Scalar("select group_concat(CUSTOMER_CODE || ' ' || CurrentCredit, ', ') from Customer"))
            ' Saving with the report box checked opens a report whose first table holds only the
            ' new receipt.
            Assert.Equal({receipt}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Tables(0), "ReceiptNo"))
            Part(Of Button)(form, "ButtonPaymentCollectionReport").PerformClick()
            ' Credit is 5000 − 3000 = 2000 for C1 only, and the collection report lists the
            ' receipt with its customer and the 3000 paid.
            Assert.Equal({receipt & " Acme Ltd 3000"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Tables(0), "ReceiptNo", "ReceiveFrom", "TotalPayment"))
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
    End Sub
End Class
