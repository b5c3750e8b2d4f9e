Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' A room (Hotel_Rooms) reserved for customers from check-in to check-out, priced per night or per
''' person, with its payments (Hotel_Reservation_Payments). Keyed by room and check-in.
''' </summary>
Partial Public Class Hotel_Reservation
    Inherits System.Windows.Forms.Form

    Private Sub Hotel_Reservation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every room is offered, with a blank choice from the UNION. The same table fills both the
        ' room combo and the reminder room combo.
        SqlText = "select '' as Rooms Union select RoomCode+' # '+RoomDisplayName as Rooms from Hotel_Rooms"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("HotelRooms") IsNot Nothing Then ds.Tables("HotelRooms").Clear()
        da.Fill(ds, "HotelRooms")
        PopulateCombo(ComboBoxRoomNumber, ds, "HotelRooms", "Rooms")
        PopulateCombo(ComboBoxReminderRoomNumber, ds, "HotelRooms", "Rooms")
        ' Each person count starts at '0' and can be picked from 0 to 6.
        For Each Persons As ComboBox In {ComboBoxNoOfAdult, ComboBoxNoOf15to18, ComboBoxNoOf10to15, ComboBoxNoOf6to10}
            Persons.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
            Persons.Text = "0"
        Next
        ComboBoxReservationStatus.Items.AddRange(New Object() {"Reserved", "Checked In", "Checked Out", "Cancelled"})
        ComboBoxReservationStatus.Text = "Reserved"
        ComboBoxPaymentType.Items.AddRange(New Object() {"Cash", "Card", "Cheque", "Bank"})
        ComboBoxPaymentType.Text = "Cash"
        ' Pricing starts per night.
        RadioButtonRatePerNight.Checked = True
        ' Days start at 1. When this changes the value, check-out is set one day after check-in.
        NumericUpDownDays.Value = 1
    End Sub

    Private Function RoomCode() As String
        ' Takes the text before the first '#', trimmed: 'R101 # Deluxe' gives 'R101', and the
        ' blank choice gives ''.
        Return ComboBoxRoomNumber.Text.Split("#")(0).Trim
    End Function

    Private Function CheckedIn() As String
        ' The whole picker value, date and time, as text in the current culture's format. With
        ' RoomCode it forms the key of the reservation and its payments, so every query must use
        ' this same text.
        Return CStr(DateTimePickerCheckedIn.Value)
    End Function

    Private Sub ComboBoxRoomNumber_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRoomNumber.SelectedIndexChanged
        ' All columns are read, and each value below is joined with '' so a null becomes empty
        ' text.
        cmd = New OleDbCommand("select * from Hotel_Rooms where RoomCode=?", Conn)
        cmd.Parameters.AddWithValue("@RoomCode", RoomCode())
        da.SelectCommand = cmd
        If ds.Tables("HotelRoom") IsNot Nothing Then ds.Tables("HotelRoom").Clear()
        da.Fill(ds, "HotelRoom")
        If ds.Tables("HotelRoom").Rows.Count = 0 Then Exit Sub
        With ds.Tables("HotelRoom").Rows(0)
            ComboBoxRoomFloor.Text = .Item("RoomFloor") & ""
            TextBoxRoomDescription.Text = .Item("RoomDescription") & ""
            TextBoxRoomFacilities.Text = .Item("RoomFacilities") & ""
            ComboBoxSingleBed.Text = .Item("SingleBed") & ""
            ComboBoxDoubleBed.Text = .Item("DoubleBed") & ""
            ComboBoxExtraBed.Text = .Item("ExtraBed") & ""
            ' Setting the rates runs Rates_Changed, and through it the night price, accommodation
            ' amount and total.
            TextBoxRoomRatePerNight.Text = .Item("RoomRatePerNight") & ""
            TextBoxRateOfAdult.Text = .Item("RateOfAdult") & ""
            TextBoxRateOf15to18.Text = .Item("RateOf15to18") & ""
            TextBoxRateOf10to15.Text = .Item("RateOf10to15") & ""
            TextBoxRateOf6to10.Text = .Item("RateOf6to10") & ""
        End With
        ' Payments are listed for this room and the current check-in.
        ShowPayments()
    End Sub

#Region "Stay and amounts"
    Private Sub DateTimePickerCheckedIn_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerCheckedIn.ValueChanged, NumericUpDownDays.ValueChanged
        ' A new check-in and a new day count both land here: check-out = check-in + days, keeping
        ' check-in's time of day. The nights box takes the day count.
        DateTimePickerCheckedOut.Value = DateTimePickerCheckedIn.Value.AddDays(NumericUpDownDays.Value)
        TextBoxNoOfNights.Text = NumericUpDownDays.Value
    End Sub

    Private Sub DateTimePickerCheckedOut_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerCheckedOut.ValueChanged
        ' Nights count whole calendar days between the two dates, ignoring the time: 22:00 on one
        ' day to 09:00 two days later gives 2.
        Dim Nights As Integer = (DateTimePickerCheckedOut.Value.Date - DateTimePickerCheckedIn.Value.Date).Days
        ' Outside the day counter's range, the counter is left as it was. Setting it reruns the
        ' check-in handler, which resets check-out to check-in + nights and so aligns the time.
        ' That gives the same count again, so the chain stops.
        If Nights >= NumericUpDownDays.Minimum And Nights <= NumericUpDownDays.Maximum Then NumericUpDownDays.Value = Nights
    End Sub

    ''' <summary>One night costs the room's rate, or per person the rate of each age group times its number.</summary>
    Private Sub Rates_Changed(sender As Object, e As EventArgs) Handles RadioButtonRatePerNight.CheckedChanged, TextBoxRoomRatePerNight.TextChanged, ComboBoxNoOfAdult.SelectedIndexChanged, ComboBoxNoOf15to18.SelectedIndexChanged, ComboBoxNoOf10to15.SelectedIndexChanged, ComboBoxNoOf6to10.SelectedIndexChanged, TextBoxRateOfAdult.TextChanged, TextBoxRateOf15to18.TextChanged, TextBoxRateOf10to15.TextChanged, TextBoxRateOf6to10.TextChanged
        ' CheckedChanged fires on the per-night radio both when it is checked and when it is
        ' cleared, so switching pricing recomputes here.
        If RadioButtonRatePerNight.Checked Then
            TextBoxPriceFor1Night.Text = Val(TextBoxRoomRatePerNight.Text)
        Else
            ' Example: 2 adults at 1000 plus one in 15to18 at 600 gives 2600 a night.
            TextBoxPriceFor1Night.Text = Val(ComboBoxNoOfAdult.Text) * Val(TextBoxRateOfAdult.Text) + Val(ComboBoxNoOf15to18.Text) * Val(TextBoxRateOf15to18.Text) + Val(ComboBoxNoOf10to15.Text) * Val(TextBoxRateOf10to15.Text) + Val(ComboBoxNoOf6to10.Text) * Val(TextBoxRateOf6to10.Text)
        End If
    End Sub

    Private Sub TextBoxPriceFor1Night_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPriceFor1Night.TextChanged, TextBoxNoOfNights.TextChanged
        ' Example: 2600 a night for 3 nights gives 7800.
        TextBoxTotalAccommodationAmount.Text = Val(TextBoxPriceFor1Night.Text) * Val(TextBoxNoOfNights.Text)
    End Sub

    ''' <summary>VAT on accommodation, extra, meal and charges; total = those + VAT - discount.</summary>
    Private Sub Amounts_Changed(sender As Object, e As EventArgs) Handles TextBoxTotalAccommodationAmount.TextChanged, TextBoxExtraPrice.TextChanged, TextBoxMealPrice.TextChanged, TextBoxChargesAmount.TextChanged, TextBoxVATPercent.TextChanged, TextBoxDiscountAmount.TextChanged
        ' Example: 7800 + extra 0 + meal 500 + charges 200 = 8500; VAT at 10% is 850; a discount
        ' of 350 leaves 9000.
        Dim Bill As Double = Val(TextBoxTotalAccommodationAmount.Text) + Val(TextBoxExtraPrice.Text) + Val(TextBoxMealPrice.Text) + Val(TextBoxChargesAmount.Text)
        TextBoxVATAmount.Text = Math.Round(Bill * Val(TextBoxVATPercent.Text) / 100, 2)
        TextBoxTotalAmount.Text = Bill + Val(TextBoxVATAmount.Text) - Val(TextBoxDiscountAmount.Text)
    End Sub

    Private Sub TextBoxVATAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVATAmount.TextChanged
        ' When the VAT amount is typed by hand, the total uses it over the same four amounts and
        ' the percent is left unchanged.
        TextBoxTotalAmount.Text = Val(TextBoxTotalAccommodationAmount.Text) + Val(TextBoxExtraPrice.Text) + Val(TextBoxMealPrice.Text) + Val(TextBoxChargesAmount.Text) + Val(TextBoxVATAmount.Text) - Val(TextBoxDiscountAmount.Text)
    End Sub

    Private Sub TextBoxTotalAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTotalAmount.TextChanged
        ' Only the whole part is spelled out, since the total is floored before NumberToWords.
        LabelTotalInWord.Text = NumberToWords(CLng(Math.Floor(Val(TextBoxTotalAmount.Text)))) & " Only"
    End Sub
#End Region

#Region "Customers"
    ''' <summary>The customer filed under the ID typed.</summary>
    Private Sub TextBoxCustomerID_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCustomerID.TextChanged
        ' Runs on every keystroke, so each prefix is looked up in turn: typing '12' first tries
        ' '1' and may fill the boxes with that customer.
        FindCustomer("CUSTOMER_CODE", TextBoxCustomerID.Text)
    End Sub

    Private Sub TextBoxCustomerPhone_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxCustomerPhone.KeyUp
        ' Phone and email lookups run only on Enter.
        If e.KeyCode = Keys.Enter Then FindCustomer("CUSTOMER_MOBILE", TextBoxCustomerPhone.Text)
    End Sub

    Private Sub TextBoxCustomerEmail_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxCustomerEmail.KeyUp
        If e.KeyCode = Keys.Enter Then FindCustomer("CUSTOMER_EMAIL", TextBoxCustomerEmail.Text)
    End Sub

    Private Sub TextBoxCustomerName_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCustomerName.TextChanged
        ' Adding needs a name. The ID may be blank, in which case a new customer is filed.
        ButtonAddCustomer.Enabled = Trim(TextBoxCustomerName.Text) <> ""
    End Sub

    Private Sub FindCustomer(ByVal Column As String, ByVal Value As String)
        ' Blank input does nothing and leaves the boxes as they were.
        If Trim(Value) = "" Then Exit Sub
        ' The column name is placed in the SQL inside brackets, so only column names may be
        ' passed; the callers pass CUSTOMER_CODE, CUSTOMER_MOBILE or CUSTOMER_EMAIL. The value is
        ' a positional parameter. Unlike the rent form, a missing mobile number does not fall back
        ' to the telephone.
        cmd = New OleDbCommand("select CUSTOMER_CODE, CUSTOMER_NAME, coalesce(CUSTOMER_MOBILE,'') as CUSTOMER_MOBILE, coalesce(CUSTOMER_ADDRESS_1,'') as CUSTOMER_ADDRESS_1, coalesce(CUSTOMER_EMAIL,'') as CUSTOMER_EMAIL from Customer where [" & Column & "]=?", Conn)
        cmd.Parameters.AddWithValue("?", Trim(Value))
        da.SelectCommand = cmd
        If ds.Tables("HotelGuest") IsNot Nothing Then ds.Tables("HotelGuest").Clear()
        da.Fill(ds, "HotelGuest")
        If ds.Tables("HotelGuest").Rows.Count = 0 Then Exit Sub
        ' A copy: setting the ID looks the customer up again into the same table.
        With ds.Tables("HotelGuest").Copy().Rows(0)
            ' A different ID is written back and runs the ID lookup once. That lookup finds the
            ' same customer and leaves the ID unchanged, so the chain ends there.
            If TextBoxCustomerID.Text <> .Item("CUSTOMER_CODE") Then TextBoxCustomerID.Text = .Item("CUSTOMER_CODE")
            TextBoxCustomerName.Text = .Item("CUSTOMER_NAME") & ""
            TextBoxCustomerPhone.Text = .Item("CUSTOMER_MOBILE")
            TextBoxCustomerAddress.Text = .Item("CUSTOMER_ADDRESS_1")
            TextBoxCustomerEmail.Text = .Item("CUSTOMER_EMAIL")
        End With
    End Sub

    Private Sub ButtonAddCustomer_Click(sender As Object, e As EventArgs) Handles ButtonAddCustomer.Click
        If Trim(TextBoxCustomerName.Text) = "" Then
            MessageBox.Show("Provide Customer Name", belnelor)
            Exit Sub
        End If
        ' New customers are numbered by the Shared AddCustomer of Hotel_Property_Rent, so both
        ' forms number customers the same way.
        If Trim(TextBoxCustomerID.Text) = "" Then TextBoxCustomerID.Text = Hotel_Property_Rent.AddCustomer(TextBoxCustomerName.Text, TextBoxCustomerPhone.Text, TextBoxCustomerAddress.Text, TextBoxCustomerEmail.Text)
        For Each row As DataGridViewRow In DataGridViewCustomer.Rows
            ' An ID already in the grid is not added again.
            If Not row.IsNewRow AndAlso row.Cells("CustomerID").Value & "" = Trim(TextBoxCustomerID.Text) Then Exit Sub
        Next
        DataGridViewCustomer.Rows.Add(Trim(TextBoxCustomerID.Text), TextBoxCustomerName.Text, TextBoxCustomerPhone.Text, TextBoxCustomerAddress.Text, TextBoxCustomerEmail.Text)
        ' The comma list in TextBoxCustomerList is what ButtonReserve_Click checks and saves.
        ListCustomers()
    End Sub

    Private Sub DataGridViewCustomer_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridViewCustomer.RowsRemoved
        ' Removing a row, including when code clears the grid, rebuilds the list.
        ListCustomers()
    End Sub

    Private Sub ListCustomers()
        ' IDs 3 and 8 give '3,8'; the placeholder new row is skipped.
        TextBoxCustomerList.Text = String.Join(",", DataGridViewCustomer.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("CustomerID").Value)))
    End Sub
#End Region

#Region "Reservation and payments"
    Private Sub ButtonReserve_Click(sender As Object, e As EventArgs) Handles ButtonReserve.Click
        ' Or checks both conditions; either a blank room or an empty customer list stops the save.
        If RoomCode() = "" Or TextBoxCustomerList.Text = "" Then
            MessageBox.Show("Select room and add customer", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Exists only picks the wording; the statement always deletes and inserts.
        Dim Exists As Boolean = Not NoRecordExists("Hotel_Reservation", "RoomCode", RoomCode(), "CheckedInDate", CheckedIn())
        If MessageBox.Show(If(Exists, "Do you want to update the reservation?", "Do you want to reserve?"), belnelor, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' Deleting and then inserting under the same room and check-in makes an update a replace.
        ' Payments in Hotel_Reservation_Payments are kept under the key.
        cmd = New OleDbCommand("Delete from Hotel_Reservation where RoomCode=? and CheckedInDate=?; Insert into Hotel_Reservation (RoomCode, CheckedInDate, CheckedOutDate, NoOfNights, CustomerList, NoOfAdult, NoOf15to18, NoOf10to15, NoOf6to10, RatePerNight, RoomRatePerNight, RateOfAdult, RateOf15to18, RateOf10to15, RateOf6to10, PriceFor1Night, TotalAccommodationAmount, Extra, ExtraPrice, MealPrice, Charges, ChargesAmount, VATPercent, VATAmount, Discount, DiscountAmount, TotalAmount, Comments, ReservationStatus, EntryBy) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", Conn)
        ' Values follow the ? marks: two for the delete, then 30 for the insert. RatePerNight
        ' stores the radio button's Boolean.
        For Each Value As Object In New Object() {RoomCode(), CheckedIn(), RoomCode(), CheckedIn(), CStr(DateTimePickerCheckedOut.Value), Val(TextBoxNoOfNights.Text), TextBoxCustomerList.Text, Val(ComboBoxNoOfAdult.Text), Val(ComboBoxNoOf15to18.Text), Val(ComboBoxNoOf10to15.Text), Val(ComboBoxNoOf6to10.Text),
                RadioButtonRatePerNight.Checked, Val(TextBoxRoomRatePerNight.Text), Val(TextBoxRateOfAdult.Text), Val(TextBoxRateOf15to18.Text), Val(TextBoxRateOf10to15.Text), Val(TextBoxRateOf6to10.Text), Val(TextBoxPriceFor1Night.Text), Val(TextBoxTotalAccommodationAmount.Text),
                TextBoxExtra.Text, Val(TextBoxExtraPrice.Text), Val(TextBoxMealPrice.Text), TextBoxCharges.Text, Val(TextBoxChargesAmount.Text), Val(TextBoxVATPercent.Text), Val(TextBoxVATAmount.Text), ComboBoxDiscount.Text, Val(TextBoxDiscountAmount.Text), Val(TextBoxTotalAmount.Text), TextBoxComments.Text, ComboBoxReservationStatus.Text, UserName}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' On failure the connection is closed and the error is shown, and nothing more runs.
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor)
    End Sub

    Private Sub ButtonMakePayment_Click(sender As Object, e As EventArgs) Handles ButtonMakePayment.Click
        If RoomCode() = "" OrElse NoRecordExists("Hotel_Reservation", "RoomCode", RoomCode(), "CheckedInDate", CheckedIn()) Then
            MessageBox.Show("Reserve the room first", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Only the amount is checked, since these payments carry no discount column.
        If Val(TextBoxPaymentAmount.Text) <= 0 Then
            MessageBox.Show("Provide Payment Amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to make the payment?", belnelor, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' Each payment is tied to the reservation by the room code and the check-in text.
        cmd = New OleDbCommand("Insert into Hotel_Reservation_Payments (RoomCode, CheckedInDate, PaymentOn, PaymentAmount, PaymentType, PaymentDetails, EntryBy) values (?,?,?,?,?,?,?)", Conn)
        ' PaymentOn joins the payment date and time pickers.
        For Each Value As Object In New Object() {RoomCode(), CheckedIn(), CStr(CDate(DateTimePickerPaymentDate.Value.Date & " " & DateTimePickerPaymentTime.Value.ToLongTimeString)), Val(TextBoxPaymentAmount.Text), ComboBoxPaymentType.Text, TextBoxPaymentDetails.Text, UserName}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
        ' The amount is cleared and the list is reread to include the new payment.
        TextBoxPaymentAmount.Text = ""
        ShowPayments()
        MessageBox.Show("Payment saved.", belnelor)
    End Sub

    Private Sub ShowPayments()
        ' All eight columns stay in the table, which the receipt report uses as its data; the grid
        ' shows five of them.
        cmd = New OleDbCommand("Select RoomCode, CheckedInDate, PaymentOn, PaymentAmount, PaymentType, PaymentDetails, EntryBy, EntryOn from Hotel_Reservation_Payments Where RoomCode=? and CheckedInDate=? order by PaymentOn", Conn)
        cmd.Parameters.AddWithValue("@RoomCode", RoomCode())
        cmd.Parameters.AddWithValue("@CheckedInDate", CheckedIn())
        da.SelectCommand = cmd
        If ds.Tables("HotelReservationPayments") IsNot Nothing Then ds.Tables("HotelReservationPayments").Clear()
        da.Fill(ds, "HotelReservationPayments")
        DataGridViewPayments.Rows.Clear()
        For Each row As DataRow In ds.Tables("HotelReservationPayments").Rows
            ' Values go into the grid's columns by position.
            DataGridViewPayments.Rows.Add(row("PaymentOn"), row("PaymentAmount"), row("PaymentType"), row("PaymentDetails"), row("EntryBy"))
        Next
    End Sub

    ''' <summary>The reservation's payments as the receipt, on the hotel's payment report.</summary>
    Private Sub ButtonReceiptPrint_Click(sender As Object, e As EventArgs) Handles ButtonReceiptPrint.Click
        ' Refreshes the table for the current room and check-in, so the receipt uses the payments
        ' just listed.
        ShowPayments()
        If ds.Tables("HotelReservationPayments").Rows.Count = 0 Then
            MessageBox.Show("There is no record", belnelor)
            Exit Sub
        End If
        Try
            Dim RPT As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is loaded from the Reports folder under ResourcePath.
            RPT.Load(ResourcePath + "\Reports\CrystalReportHotelReservationPayment.rpt")
            RPT.SetDataSource(ds.Tables("HotelReservationPayments"))
            RPT.SetParameterValue("Company", companyTitle)
            RPT.SetParameterValue("UserName", UserName)
            ' The stay's check-in and check-out are passed as the period.
            RPT.SetParameterValue("DateFrom", DateTimePickerCheckedIn.Value)
            RPT.SetParameterValue("DateTo", DateTimePickerCheckedOut.Value)
            Dim Report As New Report
            Report.CrystalReportViewer1.ReportSource = RPT
            Report.WindowState = FormWindowState.Maximized
            Report.MdiParent = Me.MdiParent
            Report.Show()
        Catch ex As Exception
            ' Any failure while loading or filling the report is shown as a message.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>The status and comments are written to the reservation, the comments stamped with the time and user.</summary>
    Private Sub ButtonUpdateLog_Click(sender As Object, e As EventArgs) Handles ButtonUpdateLog.Click
        If RoomCode() = "" OrElse NoRecordExists("Hotel_Reservation", "RoomCode", RoomCode(), "CheckedInDate", CheckedIn()) Then
            MessageBox.Show("Reserve the room first", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        cmd = New OleDbCommand("Update Hotel_Reservation set ReservationStatus=?, Comments=? where RoomCode=? and CheckedInDate=?", Conn)
        ' The status is appended to the box's comments as a line like '[dd/MM/yyyy hh:mm tt user:
        ' Checked In]'. The box itself is not reloaded afterwards.
        For Each Value As Object In New Object() {ComboBoxReservationStatus.Text, TextBoxComments.Text & vbCrLf & "[" & Format(Now, "dd/MM/yyyy hh:mm tt") & " " & UserName & ": " & ComboBoxReservationStatus.Text & "]", RoomCode(), CheckedIn()}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
        MessageBox.Show("Log updated.", belnelor)
    End Sub
#End Region
End Class
