Imports System.Reflection

''' <summary>Airline mail parcel booking (Airline_MailParcel) beyond the plain sale of AirlineTests.</summary>
Public Class AirlineMailParcelTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return AirlineAgencyTests.Part(Of T)(form, name)
    End Function

    <Fact>
    Public Sub AParcelOverAConnectionIsPricedReturnedSavedExportedAndSentForVoid()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Airline_City (CityCode, CityName) values ('DAC', 'Dhaka'), ('CXB', 'Coxsbazar'), ('ZYL', 'Sylhet')")
        TestDatabase.Scalar("insert into Airline_Branch (Branch, Location) values ('Dhaka Office', 'Dhaka Airport')")
        ' The item takes 15 % VAT and rounds its weight ('Round'). Its own price and fixed rate
        ' are 0, so the flight rates decide the fare.
        TestDatabase.Scalar("insert into Airline_Items (ItemCode, ItemName, ItemNameDisplay, ItemType, ItemUnit, ItemSize, ItemDetails, ItemUnitPrice, ItemVatP, ItemFixedRate, ItemMaxWeightForFixedRate, ItemIncrementRatePerKG, ItemRoundingType, ItemActive) values ('P1', 'Parcel Box', 'Parcel Box', 'Parcel', 'KG', '', '', 0, '15', 0, 0, '0', 'Round', 1)")
        ' Each flight charges its rate up to MaxQty kg and IncrRate for each kg above. BG101
        ' charges 500 up to 2 kg, then 100 per kg; BG201 charges 300, then 50.
        TestDatabase.Scalar("insert into Airline_ItemFlight_Rate (ItemCode, FlightNo, Rate, MaxQty, IncrRate) values ('P1', 'BG101', 500, 2, 100), ('P1', 'BG201', 300, 2, 50)")
        IO.Directory.CreateDirectory("D:/Belnelor/ERPReports/OperationReports")
        ' The old export is deleted so the later Contains check reads this run's file. File.Delete
        ' does not throw when the file is absent.
        IO.File.Delete("D:/Belnelor/ERPReports/OperationReports/Mail Parcel.xls")
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_MailParcel
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxBranch").Text = "Dhaka Office"
            Part(Of ComboBox)(form, "ComboBoxDEST").Text = "CXB"
            Part(Of TextBox)(form, "TextBoxFlightNo").Text = "BG101"
            ' The connection starts where the first leg ends.
            Part(Of TextBox)(form, "TextBoxFlightCon1").Text = "BG201"
            ' The connection's origin is filled from the first leg's destination, CXB.
            Assert.Equal("CXB", Part(Of ComboBox)(form, "ComboBoxFlightCon1ORG").Text)
            Part(Of ComboBox)(form, "ComboBoxFlightCon1DEST").Text = "ZYL"
            ' The sender and receiver boxes get a placeholder value. The test checks none of them
            ' afterwards.
            For Each box In {"TextBoxParcelSender", "TextBoxParcelSenderContact", "TextBoxParcelReceiver", "TextBoxParcelReceiverContact"}
                Part(Of TextBox)(form, box).Text = "x"
            Next
            Part(Of ComboBox)(form, "ComboBoxItemName").Text = "Parcel Box"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' EndEdit commits the chosen item into the grid row before its weight is set.
            grid.EndEdit()
            ' 3.4 kg rounds to 3: 500 + 100 on BG101, 300 + 50 on BG201; VAT 142.5 rounds to 143.
            grid("ItemWeight", 0).Value = "3.4"
            ' The total, 600 + 350 = 950, and the due, 950 + 143 = 1093, are shown with two
            ' decimals and a thousands separator.
            Assert.Equal("950.00", Part(Of TextBox)(form, "TextBoxTotalAmount").Text)
            Assert.Equal("1,093.00", Part(Of TextBox)(form, "TextBoxTotalDue").Text)
            ' A discount of 10 % of the fare (the label switches the discount to its percent) and a
            ' returned amount come off the due.
            form.GetType().GetMethod("LabelDiscount_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Part(Of TextBox)(form, "TextBoxDiscountPercent").Text = "10"
            ' Ten percent of the 950 fare is 95, which brings the due to 1093 - 95 = 998. A return
            ' of 98 then brings it to 998 - 98 = 900.
            Assert.Equal("95.00", Part(Of TextBox)(form, "TextBoxTotalDiscount").Text)
            Assert.Equal("998.00", Part(Of TextBox)(form, "TextBoxTotalDue").Text)
            Part(Of TextBox)(form, "TextBoxReturnAmount").Text = "98"
            Assert.Equal("900.00", Part(Of TextBox)(form, "TextBoxTotalDue").Text)
            ' The cash label copies the whole due into the cash box, without decimals.
            form.GetType().GetMethod("LabelCashPayment_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Assert.Equal("900", Part(Of TextBox)(form, "TextBoxCashPayment").Text)
            ' With the display box ticked, the bill is shown as a report after save rather than
            ' printed.
            Part(Of CheckBox)(form, "CheckBoxDisplayReport").Checked = True
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            ' The stored bill keeps VAT and discount apart. NetBill is 950 + 143 - 95 - 98 = 900,
            ' fully paid, so Due is 0.
            Assert.Equal("950 143 95 900 900 0", TestDatabase.Scalar("select TotalBill || ' ' || VAT || ' ' || Discount || ' ' || NetBill || ' ' || CashPayment || ' ' || Due from Airline_Mail_Parcel where ParcelID='1'"))
            ' The bill shows the parcel's item.
            Assert.Equal({"1 P1 3"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Tables(0), "ParcelID", "Item", "Weight"))

            ' The Excel export covers today's parcels only and is written to the fixed folder made
            ' earlier.
            Part(Of DateTimePicker)(form, "DateTimePickerFrom").Value = Date.Today
            Part(Of DateTimePicker)(form, "DateTimePickerTo").Value = Date.Today
            Part(Of Button)(form, "ButtonMailParcelinExcel").PerformClick()
            Assert.Contains("BG101", IO.File.ReadAllText("D:/Belnelor/ERPReports/OperationReports/Mail Parcel.xls"))

            ' Without the display box the sticker goes straight to the printer.
            TestDatabase.Scalar("insert into AlnoLiaForms (AirlineMailParcelForm) values ('{\rtf1\ansi Sticker of parcel <ParcelID> on <FlightNo>}')")
            Part(Of CheckBox)(form, "CheckBoxDisplayReport").Checked = False
            Part(Of TextBox)(form, "TextBoxParcelID").Text = "1"
            ' Printing is looked for only from this moment on, so text printed earlier cannot
            ' match.
            Dim started As DateTime = Now
            Part(Of Button)(form, "ButtonStiker").PerformClick()
            Assert.Contains("Sticker of parcel 1 on BG101", PrintingTests.PrintedText(started, "Sticker of parcel"))

            ' Void request: the parcel list opens in request mode; the parcel is picked and sent.
            Part(Of Button)(form, "ButtonPrepareVoidRequest").PerformClick()
            ' Single also asserts that exactly one parcel list window was opened.
            Dim list As Airline_MailParcel_Edit = Application.OpenForms.OfType(Of Airline_MailParcel_Edit)().Single()
            Dim rows As DataGridView = Part(Of DataGridView)(list, "DataGridView1")
            rows.CurrentCell = rows("ParcelID", 0)
            ' A double-click on the first row's header picks parcel 1 for the request.
            list.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, {rows, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            Part(Of TextBox)(list, "TextBoxParcelStatusUpdateFor").Text = "Wrong flight"
            Part(Of Button)(list, "ButtonVoid").PerformClick()
            Application.DoEvents()
            ' The request is filed under the form name MailParcel with the parcel ID, reason and
            ' requesting user. The parcel itself is not voided here.
            Assert.Equal("MailParcel 1 Wrong flight admin", TestDatabase.Scalar("select RequestForm || ' ' || ID || ' ' || RequestFor || ' ' || EntryBy from AlnoLia_VOID_Requests"))
            list.Close()

            ' A clerk's parcel records list only the clerk's own parcels, on the item pages too.
            TestDatabase.Scalar("insert into Airline_Mail_Parcel (ParcelID, ParcelDate, EntryBy) values ('2', datetime('now', 'localtime'), 'clerk')")
            TestDatabase.Scalar("insert into Airline_Mail_Parcel_Items (ParcelID, Item, Weight, Quantity) values ('2', 'P1', 1, 1)")
            ' Switching the global user to a plain-user clerk limits the parcel report to that
            ' user's entries. The subreport shows only parcel 2.
            UserName = "clerk"
            UserType = "User"
            Part(Of Button)(form, "ButtonMailParcelReport").PerformClick()
            Assert.Equal({"2 P1"}, AirlineAgencyTests.Rows(AirlineAgencyTests.LastReport().Subreports("SubReportParcel").Tables(0), "ParcelID", "Item"))
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
    End Sub

    <Fact>
    Public Sub ACorporateSenderPastItsCreditIsRefusedAsItsLedgerShows()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Airline_City (CityCode, CityName) values ('DAC', 'Dhaka'), ('CXB', 'Coxsbazar')")
        TestDatabase.Scalar("insert into Airline_Branch (Branch, Location) values ('Dhaka Office', 'Dhaka Airport')")
        ' Weight is not rounded here ('Actual'). The credit limit of 1000 is already exceeded by
        ' the invoice seeded below.
        TestDatabase.Scalar("insert into Airline_Items (ItemCode, ItemName, ItemNameDisplay, ItemType, ItemUnit, ItemSize, ItemDetails, ItemUnitPrice, ItemVatP, ItemFixedRate, ItemMaxWeightForFixedRate, ItemIncrementRatePerKG, ItemRoundingType, ItemActive) values ('P1', 'Parcel Box', 'Parcel Box', 'Parcel', 'KG', '', '', 0, '15', 0, 0, '0', 'Actual', 1)")
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_TYPE, CUSTOMER_MOBILE, CustomerActive, TotalCreditLimit) values ('C1', 'Acme Ltd', 'Corporate', '01711000000', 1, 1000)")
        ' A customer-specific rate on BG101 charges 300 up to 5 kg, then 50 per kg. No flight rate
        ' is seeded, so the price comes from this row.
        TestDatabase.Scalar("insert into Airline_Customer_Item_Rate (CustomerID, ItemCode, FlightNo, Rate, MaxQty, IncrRate, RoundingType) values ('C1', 'P1', 'BG101', 300, 5, 50, 'Actual')")
        ' An invoice of 1200 to the customer, dated after the ledger's start date, uses up more
        ' than the whole limit.
        TestDatabase.Scalar("insert into Airline_Invoice (InvoiceNumber, InvoiceTo, InvoiceAmount, InvoiceDate) values ('INV1', 'Acme Ltd', 1200, '2026-01-10 00:00:00')")
        Using prompts As New Prompts(DialogResult.Yes), form As New Airline_MailParcel
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxBranch").Text = "Dhaka Office"
            Part(Of ComboBox)(form, "ComboBoxDEST").Text = "CXB"
            Part(Of ComboBox)(form, "ComboBoxParcelSenderType").Text = "Corporate"
            ' Choosing the corporate customer fills the sender contact from its mobile number.
            Part(Of ComboBox)(form, "ComboBoxCustomer").Text = "Acme Ltd"
            Assert.Equal("01711000000", Part(Of TextBox)(form, "TextBoxParcelSenderContact").Text)
            Part(Of TextBox)(form, "TextBoxFlightNo").Text = "BG101"
            Part(Of TextBox)(form, "TextBoxParcelReceiver").Text = "Karim"
            Part(Of TextBox)(form, "TextBoxParcelReceiverContact").Text = "01811000000"
            Part(Of ComboBox)(form, "ComboBoxItemName").Text = "Parcel Box"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid.EndEdit()
            grid("ItemWeight", 0).Value = "2"
            ' Two kg is within the 5 kg of the customer's rate, so the fare is 300. VAT of 15 % is
            ' 45, which gives a due of 345.
            Assert.Equal("345.00", Part(Of TextBox)(form, "TextBoxTotalDue").Text)
            ' Leaving the whole 345 as due asks for credit. Save refuses it because nothing is
            ' available, and no parcel is stored.
            Part(Of TextBox)(form, "TextBoxDue").Text = "345"
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Assert.Contains("Customer has no available balance.", prompts.Messages)
            Assert.Equal(0L, TestDatabase.Scalar("select count(*) from Airline_Mail_Parcel"))
        End Using
        ' The customer's airline ledger (Customer in airline mode) shows the invoice past the limit.
        Dim ledger As DataTable = Nothing
        ' The AgentLedger table is added to ds if absent, so a TableClearing handler can be
        ' attached to it. Whenever the table is cleared while holding rows, a copy is kept in
        ' ledger for checking after the forms close.
        If ds.Tables("AgentLedger") Is Nothing Then ds.Tables.Add("AgentLedger")
        AddHandler ds.Tables("AgentLedger").TableClearing, Sub(s, e) If e.Table.Rows.Count > 0 Then ledger = e.Table.Copy()
        Using prompts As New Prompts, customers As New Customer
            ' The ledger runs from a start date before the invoice up to today.
            customers.AirlineCustomerLedger("Acme Ltd", New Date(2026, 1, 1), Date.Today)
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        End Using
        ' The opening line has nothing owed and the full 1000 limit available. The 1200 invoice
        ' raises the balance to 1200, leaving 1000 - 1200 = -200.
        Assert.Equal({"Opening Balance 0 0 1000", "Invoice 1200 1200 -200"}, AirlineAgencyTests.Rows(ledger, "Particulars", "Debit", "Balance", "AvailableBalance"))
    End Sub
End Class
