Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>Hotel: a property rented, paid for, reminded of and logged; found and deleted on the search form; a room reserved and paid for.</summary>
Public Class HotelTests
    ''' <summary>
    ''' Looks up an instance property of the given name, public or not, reads it from the form and
    ''' casts it to T. A name the form lacks makes GetProperty return Nothing and the call throw,
    ''' and a control of another type fails the DirectCast. This is how the tests reach controls
    ''' they cannot click.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Takes the most recently opened Report form and reads its viewer's ReportSource before
    ''' closing anything. It then closes every open Report, so the next call sees only the report
    ''' that the next print opens.
    ''' </summary>
    Private Shared Function LastReport() As ReportDocument
        Dim shown As Report = Application.OpenForms.OfType(Of Report)().Last()
        Dim document As ReportDocument = DirectCast(Part(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(shown, "CrystalReportViewer1").ReportSource, ReportDocument)
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        Return document
    End Function

    ''' <summary>
    ''' One rent is walked through its whole life. It is saved, part paid, printed, given a reminder
    ''' and a log entry, then found by month on the search form and deleted. The final query proves
    ''' that the rent and its payment rows moved to the deleted tables.
    ''' </summary>
    <Fact>
    Public Sub APropertyIsRentedPaidRemindedLoggedThenFoundAndDeleted()
        ' The closing assertions count whole tables, so they hold only if nothing but the rows
        ' inserted here is present.
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Hotel_Properties (PropertyCode, PropertyDisplayName, PropertyActive, PropertyLocation, PropertyUnitCharge) values ('P1', 'Lake View Flat', 1, 'Road 5', 10000)")
        ' Opened as Main_Form's Property Reservation does, without Main.
        Using prompts As New Prompts(DialogResult.Yes), form As New Hotel_Property_Rent
            form.Show()
            ' The combo text uses the "code # name" form, and choosing the property fills its
            ' location and unit charge, as the next assertion shows.
            Part(Of ComboBox)(form, "ComboBoxProperty").Text = "P1 # Lake View Flat"
            Assert.Equal("Road 5 10000", Part(Of TextBox)(form, "TextBoxPropertyLocation").Text & " " & Part(Of TextBox)(form, "TextBoxPropertyUnitCharge").Text)
            Part(Of TextBox)(form, "TextBoxCustomerName").Text = "Nusrat Jahan"
            Part(Of TextBox)(form, "TextBoxCustomerPhone").Text = "01710000000"
            Part(Of Button)(form, "ButtonAddCustomer").PerformClick()
            Assert.Equal("1", Part(Of TextBox)(form, "TextBoxCustomerList").Text)
            Assert.Equal("Nusrat Jahan", TestDatabase.Scalar("select CUSTOMER_NAME from Customer where CUSTOMER_CODE = '1'"))

            ' The stored RentFrom joins the date from one picker with the time from the other,
            ' giving '2026-06-01 12:00:00' in the query below.
            Part(Of DateTimePicker)(form, "DateTimePickerRentDateFrom").Value = New Date(2026, 6, 1)
            Part(Of DateTimePicker)(form, "DateTimePickerRentTimeFrom").Value = New Date(2026, 6, 1, 12, 0, 0)
            ' The duration counts months: June 1 plus 3 gives September 1 in the To picker.
            Part(Of TextBox)(form, "TextBoxRentDuration").Text = "3"
            Assert.Equal(New Date(2026, 9, 1), Part(Of DateTimePicker)(form, "DateTimePickerRentDateTo").Value.Date)
            Dim charges As DataGridView = Part(Of DataGridView)(form, "DataGridViewPropertyCharges")
            ' One charge line of 500 × 2 makes the 1000 in ChargesAmount below.
            charges.Rows.Add()
            charges("ItemName", 0).Value = "Cleaning"
            charges("ItemUnitCharge", 0).Value = "500"
            charges("ItemUnitQuantity", 0).Value = "2"
            Part(Of TextBox)(form, "TextBoxVATPercent").Text = "5"
            Part(Of TextBox)(form, "TextBoxDiscountAmount").Text = "550"
            ' Rent is 10000 × 3 months = 30000, plus charges 1000 gives a bill of 31000. VAT at 5%
            ' is 1550, and 31000 + 1550 − 550 discount = 32000.
            Assert.Equal("30000 1000 31000 1550 32000", String.Join(" ", {"TotalRentAmount", "ChargesAmount", "BillAmount", "VATAmount", "TotalAmount"}.Select(Function(n) Part(Of TextBox)(form, "TextBox" & n).Text)))
            Part(Of Button)(form, "ButtonReserve").PerformClick()
            ' The detail row is joined on both property code and RentFrom. It stores the charge
            ' line's total (1000), not its unit charge.
            Assert.Equal("1 32000 Cleaning 1000", TestDatabase.Scalar("select r.CustomerList || ' ' || r.TotalBill || ' ' || d.ItemName || ' ' || d.ItemCharge from Hotel_Property_Rent r join Hotel_Property_Rent_Payment_Details d on d.PropertyCode = r.PropertyCode and d.RentFrom = r.RentFrom where r.RentFrom = '2026-06-01 12:00:00'"))

            ' The due label is the saved total less what was paid: 32000 − 20000 = 12000.
            Part(Of TextBox)(form, "TextBoxPaymentAmount").Text = "20000"
            Part(Of Button)(form, "ButtonMakePayment").PerformClick()
            Assert.Equal("12000", Part(Of Label)(form, "LabelTotalDue").Text)
            Part(Of Button)(form, "ButtonInvoicePrint").PerformClick()
            ' The invoice report's first table row carries the customer list, the payment just
            ' made and the remaining due.
            Dim invoice As DataRow = LastReport().Tables(0).Rows(0)
            Assert.Equal("Nusrat Jahan 20000 12000", invoice("CustomerNameList") & " " & invoice("PaymentAmount") & " " & invoice("TotalDue"))

            Part(Of ComboBox)(form, "ComboBoxReminderProperty").Text = "P1 # Lake View Flat"
            Part(Of TextBox)(form, "TextBoxReminder").Text = "Collect the second month"
            ' Adding a reminder raises no prompt; it only shows up as a grid row.
            Part(Of Button)(form, "ButtonReminder").PerformClick()
            Assert.Equal("Collect the second month", Part(Of DataGridView)(form, "DataGridViewReminder")("ReminderFor", 0).Value)
            Part(Of ComboBox)(form, "ComboBoxRentStatus").Text = "Rented"
            Part(Of Button)(form, "ButtonUpdateLog").PerformClick()
            ' The log entry is appended to Comments with the user and new status. The query
            ' concatenates both columns, so only the entry's tail is matched.
            Assert.Contains("admin: Rented]", CStr(TestDatabase.Scalar("select RentStatus || Comments from Hotel_Property_Rent")))
            ' Runs pending window messages so everything queued by the clicks has happened before
            ' the prompt list is compared.
            Application.DoEvents()
            ' The reminder step adds nothing here; each save and payment asks first and then
            ' confirms, and the log update only confirms.
            Assert.Equal({"Do you want to save the rent?", "Record saved properly.", "Do you want to make the payment?", "Payment saved.", "Log updated."}, prompts.Messages.ToArray())
        End Using

        ' Opened as Main_Form's Delete Property Rent does (its delete button shown): the rent is found for
        ' June and deleted with its payment.
        Using prompts As New Prompts(DialogResult.Yes), search As New Hotel_Property_Rent_Search
            ' The delete button is made visible before Show, as the delete entry of the main menu
            ' does; otherwise the form opens only for searching.
            Part(Of Button)(search, "ButtonDelete").Visible = True
            search.Show()
            ' The range covers June, so the rent starting June 1 at noon is listed.
            Part(Of DateTimePicker)(search, "DTPFrom").Value = New Date(2026, 6, 1)
            Part(Of DateTimePicker)(search, "DTPTo").Value = New Date(2026, 6, 30)
            Part(Of Button)(search, "ButtonShow").PerformClick()
            Dim grid As DataGridView = Part(Of DataGridView)(search, "DataGridView1")
            ' The found row carries the due left after the payment, 12000.
            Assert.Equal("P1 Lake View Flat Nusrat Jahan 12000", grid("PropertyCode", 0).Value & " " & grid("PropertyDisplayName", 0).Value & " " & grid("CustomerNameList", 0).Value & " " & grid("TotalDue", 0).Value)
            grid.CurrentCell = grid("PropertyCode", 0)
            ' Calls the row-header double-click handler directly. Column index −1 and row index 0
            ' name the header of the first row, and the inner mouse event is a left double click.
            ' This picks the rent for deletion.
            search.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(search, {search, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            Part(Of TextBox)(search, "TextBoxDeleteFor").Text = "Entered twice"
            Part(Of Button)(search, "ButtonDelete").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Are you sure to delete record?", "Record Deleted."}, prompts.Messages.ToArray())
            ' A second click finds nothing left to delete and says so.
            Part(Of Button)(search, "ButtonDelete").PerformClick()
            ' Messages keep collecting, so Skip(2) drops the first delete's pair. The second
            ' delete still asks for confirmation before finding nothing.
            Assert.Equal({"Are you sure to delete record?", "No record was deleted."}, prompts.Messages.Skip(2).ToArray())
        End Using
        ' No rent is left. The deleted table has one row carrying the reason typed in, and one
        ' payment row and one payment-detail row were moved alongside it.
        Assert.Equal("0 1 Entered twice 1 1", TestDatabase.Scalar("select (select count(*) from Hotel_Property_Rent) || ' ' || count(*) || ' ' || max(DeleteFor) || ' ' || (select count(*) from Hotel_Property_Rent_Payment_Deleted) || ' ' || (select count(*) from Hotel_Property_Rent_Payment_Details_Deleted) from Hotel_Property_Rent_Deleted"))
    End Sub

    ''' <summary>
    ''' A room is priced per person rather than per night. The customer is found by phone, and the
    ''' reservation is paid, printed and given a status.
    ''' </summary>
    <Fact>
    Public Sub ARoomIsReservedPerPersonPaidForAndLogged()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Hotel_Rooms (RoomCode, RoomDisplayName, RoomRatePerNight, RateOfAdult, RateOf15to18) values ('R101', 'Deluxe 101', 3000, 1500, 1000);" &
            "insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_MOBILE) values ('5', 'Tareq Ahmed', '01555000000')")
        Using prompts As New Prompts(DialogResult.Yes), form As New Hotel_Reservation
            form.Show()
            Part(Of ComboBox)(form, "ComboBoxRoomNumber").Text = "R101 # Deluxe 101"
            Part(Of TextBox)(form, "TextBoxCustomerPhone").Text = "01555000000"
            ' Pressing Enter in the phone box is sent to its KeyUp handler. This looks up the
            ' seeded customer 5 by mobile number.
            form.GetType().GetMethod("TextBoxCustomerPhone_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {form, New KeyEventArgs(Keys.Enter)})
            Assert.Equal("5 Tareq Ahmed", Part(Of TextBox)(form, "TextBoxCustomerID").Text & " " & Part(Of TextBox)(form, "TextBoxCustomerName").Text)
            Part(Of Button)(form, "ButtonAddCustomer").PerformClick()
            ' Check-out keeps the check-in time: 10 July 14:00 plus 3 days gives 13 July 14:00.
            Part(Of DateTimePicker)(form, "DateTimePickerCheckedIn").Value = New Date(2026, 7, 10, 14, 0, 0)
            Part(Of NumericUpDown)(form, "NumericUpDownDays").Value = 3
            Assert.Equal(New Date(2026, 7, 13, 14, 0, 0), Part(Of DateTimePicker)(form, "DateTimePickerCheckedOut").Value)
            ' At the per-night rate the total is 3000 × 3 = 9000.
            Assert.Equal("9000", Part(Of TextBox)(form, "TextBoxTotalAccommodationAmount").Text)
            Part(Of RadioButton)(form, "RadioButtonRatePerPerson").Checked = True
            Part(Of ComboBox)(form, "ComboBoxNoOfAdult").Text = "2"
            Part(Of ComboBox)(form, "ComboBoxNoOf15to18").Text = "1"
            Part(Of TextBox)(form, "TextBoxMealPrice").Text = "600"
            Part(Of TextBox)(form, "TextBoxVATPercent").Text = "10"
            Part(Of TextBox)(form, "TextBoxDiscountAmount").Text = "260"
            ' Per person, one night is 2 × 1500 + 1 × 1000 = 4000, and three nights make 12000.
            ' The meal price is added once, so VAT at 10% of 12600 is 1260. The total is 12600 +
            ' 1260 − 260 = 13600.
            Assert.Equal("4000 12000 1260 13600", String.Join(" ", {"PriceFor1Night", "TotalAccommodationAmount", "VATAmount", "TotalAmount"}.Select(Function(n) Part(Of TextBox)(form, "TextBox" & n).Text)))
            Part(Of Button)(form, "ButtonReserve").PerformClick()
            ' Under per-person pricing the stored RatePerNight is 0. CustomerList holds the
            ' customer code alone.
            Assert.Equal("5 3 0 13600 2026-07-13 14:00:00", TestDatabase.Scalar("select CustomerList || ' ' || NoOfNights || ' ' || RatePerNight || ' ' || TotalAmount || ' ' || CheckedOutDate from Hotel_Reservation where RoomCode = 'R101' and CheckedInDate = '2026-07-10 14:00:00'"))
            Part(Of TextBox)(form, "TextBoxPaymentAmount").Text = "5000"
            Part(Of Button)(form, "ButtonMakePayment").PerformClick()
            Part(Of Button)(form, "ButtonReceiptPrint").PerformClick()
            Dim receipt As DataTable = LastReport().Tables(0)
            ' The receipt shows Cash without a payment type being picked, and the entry user is
            ' admin.
            Assert.Equal("R101 5000 Cash admin", receipt.Rows(0)("RoomCode") & " " & receipt.Rows(0)("PaymentAmount") & " " & receipt.Rows(0)("PaymentType") & " " & receipt.Rows(0)("EntryBy"))
            Part(Of ComboBox)(form, "ComboBoxReservationStatus").Text = "Checked In"
            Part(Of Button)(form, "ButtonUpdateLog").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to reserve?", "Record saved properly.", "Do you want to make the payment?", "Payment saved.", "Log updated."}, prompts.Messages.ToArray())
        End Using
        Assert.Equal("Checked In", TestDatabase.Scalar("select ReservationStatus from Hotel_Reservation"))
    End Sub

    ''' <summary>
    ''' Each guard refuses before any confirmation is asked, so the Yes answers are never used. No
    ''' payment row is written to either table.
    ''' </summary>
    <Fact>
    Public Sub PaymentsWaitForASavedRentOrReservation()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Hotel_Properties (PropertyCode, PropertyDisplayName, PropertyActive) values ('P1', 'Flat', 1); insert into Hotel_Rooms (RoomCode, RoomDisplayName) values ('R1', 'Single')")
        Using prompts As New Prompts(DialogResult.Yes), rent As New Hotel_Property_Rent, room As New Hotel_Reservation
            rent.Show()
            ' The first click has no property selected. The second click has a property but no
            ' customer, so it stops at the customer check.
            Part(Of Button)(rent, "ButtonReserve").PerformClick()
            Part(Of ComboBox)(rent, "ComboBoxProperty").Text = "P1 # Flat"
            Part(Of Button)(rent, "ButtonReserve").PerformClick()
            Part(Of TextBox)(rent, "TextBoxPaymentAmount").Text = "100"
            ' The payment is refused because the rent was never saved.
            Part(Of Button)(rent, "ButtonMakePayment").PerformClick()
            room.Show()
            Part(Of ComboBox)(room, "ComboBoxRoomNumber").Text = "R1 # Single"
            Part(Of Button)(room, "ButtonReserve").PerformClick()
            Part(Of Button)(room, "ButtonMakePayment").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Select Property", "Add Customer", "Save the rent first", "Select room and add customer", "Reserve the room first"}, prompts.Messages.ToArray())
        End Using
        ' Both counts are summed into one value. The sum comes back as a 64-bit integer, so the
        ' expected value is written 0L for the boxed comparison to match.
        Assert.Equal(0L, TestDatabase.Scalar("select (select count(*) from Hotel_Property_Rent_Payment) + count(*) from Hotel_Reservation_Payments"))
    End Sub
End Class
