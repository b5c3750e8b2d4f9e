Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' A property (Hotel_Properties) rented to one or more customers for a duration: the rent, its
''' charges, payments and reminders. A rent is keyed by its property and its start (RentFrom).
''' </summary>
Partial Public Class Hotel_Property_Rent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True while code fills the form (at load, or when a saved rent is shown) and False
    ''' afterwards. Only the customer combo handler reads it, and it skips its lookup while the flag
    ''' is True.
    ''' </summary>
    Dim Loading As Boolean

    Private Sub Hotel_Property_Rent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The UNION with '' adds a blank choice, so no property starts picked, and UNION also
        ' drops duplicate lines. Only properties with PropertyActive=1 are offered.
        Loading = True
        SqlText = "select '' as Properties Union select [PropertyCode]+' # '+[PropertyDisplayName] as Properties from Hotel_Properties Where PropertyActive=1"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        ' The DataSet keeps its tables between calls and Fill appends rows, so each named table is
        ' cleared before it is filled. Every query in this class follows that pattern.
        If ds.Tables("HotelProperties") IsNot Nothing Then ds.Tables("HotelProperties").Clear()
        da.Fill(ds, "HotelProperties")
        ' Both property combos are filled from the same table. One picks the rent's property and
        ' the other the reminders' property, and each is read separately.
        PopulateCombo(ComboBoxProperty, ds, "HotelProperties", "Properties")
        PopulateCombo(ComboBoxReminderProperty, ds, "HotelProperties", "Properties")
        SqlText = "select '' as Customers Union select CUSTOMER_CODE+' # '+CUSTOMER_NAME as Customers from Customer"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        If ds.Tables("HotelCustomers") IsNot Nothing Then ds.Tables("HotelCustomers").Clear()
        da.Fill(ds, "HotelCustomers")
        PopulateCombo(ComboBoxCustomer, ds, "HotelCustomers", "Customers")
        ComboBoxRentDurationUnit.Items.AddRange(New Object() {"Day", "Week", "Month", "Year"})
        ComboBoxRentStatus.Items.AddRange(New Object() {"Reserved", "Rented", "Returned", "Cancelled"})
        ComboBoxPaymentType.Items.AddRange(New Object() {"Cash", "Card", "Cheque", "Bank"})
        ' Setting these texts selects the matching items, so their change handlers run.
        ' RentDuration_Changed sets the end date from the start, and the payment button is enabled
        ' for the Reserved status.
        ComboBoxRentDurationUnit.Text = "Month"
        ComboBoxRentStatus.Text = "Reserved"
        ComboBoxPaymentType.Text = "Cash"
        Loading = False
    End Sub

    ''' <summary>The property code picked ("code # name").</summary>
    Private Function PropertyCode() As String
        ' Takes the text before the first '#', trimmed: 'P01 # Sea View' gives 'P01', and the
        ' blank choice gives ''. Every read of the rent's key goes through here, so it follows
        ' whatever text the combo holds.
        Return ComboBoxProperty.Text.Split("#")(0).Trim
    End Function

    ''' <summary>The rent's start, from the two pickers.</summary>
    Private Function RentFrom() As String
        ' The date picker's date is joined with the time picker's long time and passed through
        ' CDate and CStr. The key is therefore text in the current culture's date format, seconds
        ' included. Every query on the rent compares RentFrom with this text, so saving and
        ' reading must build it the same way.
        Return CStr(CDate(DateTimePickerRentDateFrom.Value.Date & " " & DateTimePickerRentTimeFrom.Value.ToLongTimeString))
    End Function

    Private Sub ComboBoxProperty_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxProperty.SelectedIndexChanged
        ' The coalesce calls turn nulls into '' or 0, so the assignments below get no DBNull.
        ' OleDb matches the ? placeholders by position, and the parameter names given are not used
        ' to match them.
        cmd = New OleDbCommand("select coalesce(PropertyDescription,'') as PropertyDescription, coalesce(PropertyFacilities,'') as PropertyFacilities, coalesce(PropertyLocation,'') as PropertyLocation, coalesce(PropertyUnitCharge,0) as PropertyUnitCharge from Hotel_Properties where PropertyCode=?", Conn)
        cmd.Parameters.AddWithValue("@PropertyCode", PropertyCode())
        da.SelectCommand = cmd
        If ds.Tables("HotelProperty") IsNot Nothing Then ds.Tables("HotelProperty").Clear()
        da.Fill(ds, "HotelProperty")
        ' No row, as with the blank choice, leaves the boxes showing the previous property.
        If ds.Tables("HotelProperty").Rows.Count = 0 Then Exit Sub
        With ds.Tables("HotelProperty").Rows(0)
            TextBoxPropertyDescription.Text = .Item("PropertyDescription")
            TextBoxPropertyFacilities.Text = .Item("PropertyFacilities")
            TextBoxPropertyLocation.Text = .Item("PropertyLocation")
            ' Setting the unit charge recomputes the total rent through
            ' TextBoxPropertyUnitCharge_TextChanged, and through that the bill and total.
            TextBoxPropertyUnitCharge.Text = .Item("PropertyUnitCharge")
        End With
        ' Payments are listed for the new property together with the start currently in the
        ' pickers.
        ShowPayments()
    End Sub

#Region "Customers"
    Private Sub ComboBoxCustomer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCustomer.SelectedIndexChanged, ComboBoxCustomer.TextChanged
        ' Through TextChanged this also runs on every keystroke. It waits until the text holds
        ' '#', as a picked 'code # name' entry does, and does nothing while Loading is set.
        If Loading Or Not ComboBoxCustomer.Text.Contains("#") Then Exit Sub
        ' A missing mobile number falls back to the telephone, then to ''.
        cmd = New OleDbCommand("select CUSTOMER_CODE, CUSTOMER_NAME, coalesce(CUSTOMER_MOBILE, CUSTOMER_TELEPHONE, '') as CUSTOMER_MOBILE, coalesce(CUSTOMER_ADDRESS_1,'') as CUSTOMER_ADDRESS_1, coalesce(CUSTOMER_EMAIL,'') as CUSTOMER_EMAIL from Customer where CUSTOMER_CODE=?", Conn)
        cmd.Parameters.AddWithValue("@CUSTOMER_CODE", ComboBoxCustomer.Text.Split("#")(0).Trim)
        da.SelectCommand = cmd
        If ds.Tables("HotelCustomer") IsNot Nothing Then ds.Tables("HotelCustomer").Clear()
        da.Fill(ds, "HotelCustomer")
        If ds.Tables("HotelCustomer").Rows.Count = 0 Then Exit Sub
        With ds.Tables("HotelCustomer").Rows(0)
            TextBoxCustomerID.Text = .Item("CUSTOMER_CODE")
            TextBoxCustomerName.Text = .Item("CUSTOMER_NAME") & ""
            TextBoxCustomerPhone.Text = .Item("CUSTOMER_MOBILE")
            TextBoxCustomerAddress.Text = .Item("CUSTOMER_ADDRESS_1")
            TextBoxCustomerEmail.Text = .Item("CUSTOMER_EMAIL")
        End With
    End Sub

    ''' <summary>The customer in the boxes joins the rent; one not yet on file is added to Customer first.</summary>
    Private Sub ButtonAddCustomer_Click(sender As Object, e As EventArgs) Handles ButtonAddCustomer.Click
        If Trim(TextBoxCustomerName.Text) = "" Then
            MessageBox.Show("Provide Customer Name", belnelor)
            Exit Sub
        End If
        ' An empty ID means a new customer: AddCustomer files it and the new number fills the ID
        ' box. A filled ID is taken as already on file, without a check.
        If Trim(TextBoxCustomerID.Text) = "" Then TextBoxCustomerID.Text = AddCustomer(TextBoxCustomerName.Text, TextBoxCustomerPhone.Text, TextBoxCustomerAddress.Text, TextBoxCustomerEmail.Text)
        ' Customers already in the grid are matched by ID, so adding the same one twice does
        ' nothing.
        For Each row As DataGridViewRow In DataGridViewCustomer.Rows
            If Not row.IsNewRow AndAlso row.Cells("CustomerID").Value & "" = Trim(TextBoxCustomerID.Text) Then Exit Sub
        Next
        ' Values go into the grid's columns by position, CustomerID first. ListCustomers then
        ' rebuilds the comma list that is saved with the rent.
        DataGridViewCustomer.Rows.Add(Trim(TextBoxCustomerID.Text), TextBoxCustomerName.Text, TextBoxCustomerPhone.Text, TextBoxCustomerAddress.Text, TextBoxCustomerEmail.Text)
        ListCustomers()
    End Sub

    Private Sub DataGridViewCustomer_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridViewCustomer.RowsRemoved
        ' RowsRemoved also fires when code clears the grid while loading a rent, so the list is
        ' rebuilt then too.
        ListCustomers()
    End Sub

    ''' <summary>Files a new customer under the next number and returns the number.</summary>
    Friend Shared Function AddCustomer(ByVal Name As String, ByVal Phone As String, ByVal Address As String, ByVal Email As String) As String
        ' Next number = largest CUSTOMER_CODE read as int, plus one: codes 1, 2 and 7 give 8, and
        ' an empty table gives 0+1 = 1. Every existing code must convert to int for the cast to
        ' succeed.
        Dim Code As String = GetSingleData("Customer", "Code", "select coalesce(max(cast(CUSTOMER_CODE as int)),0)+1 as Code from Customer")
        cmd = New OleDbCommand("Insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_MOBILE, CUSTOMER_ADDRESS_1, CUSTOMER_EMAIL) values (?,?,?,?,?)", Conn)
        ' Parameters are added in the order of the five ? marks.
        For Each Value As Object In New Object() {Code, Name, Phone, Address, Email}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
        ' Hotel_Reservation calls this same Shared function, so both forms number new customers by
        ' the same max+1 rule.
        Return Code
    End Function

    Private Sub ListCustomers()
        ' The grid's placeholder new row is skipped, so IDs 3 and 8 give '3,8'. NotValidData
        ' refuses to save while this text is empty.
        TextBoxCustomerList.Text = String.Join(",", DataGridViewCustomer.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("CustomerID").Value)))
    End Sub
#End Region

#Region "Amounts"
    ''' <summary>The rent ends its duration after it starts.</summary>
    Private Sub RentDuration_Changed(sender As Object, e As EventArgs) Handles TextBoxRentDuration.TextChanged, ComboBoxRentDurationUnit.SelectedIndexChanged
        ' Val reads the leading number and gives 0 for blank or non-numeric text: '3' and '3x'
        ' both give 3.
        Dim n As Integer = Val(TextBoxRentDuration.Text)
        ' Only the date picker moves; the end time stays as set. Two weeks give 14 days, and any
        ' unit other than Day, Week or Year counts as months.
        Select Case ComboBoxRentDurationUnit.Text
            Case "Day" : DateTimePickerRentDateTo.Value = DateTimePickerRentDateFrom.Value.AddDays(n)
            Case "Week" : DateTimePickerRentDateTo.Value = DateTimePickerRentDateFrom.Value.AddDays(7 * n)
            Case "Year" : DateTimePickerRentDateTo.Value = DateTimePickerRentDateFrom.Value.AddYears(n)
            Case Else : DateTimePickerRentDateTo.Value = DateTimePickerRentDateFrom.Value.AddMonths(n)
        End Select
        ' The unit charge is taken as the price of one unit of whichever duration unit is chosen:
        ' 500 for 3 months gives 1500.
        TextBoxTotalRentAmount.Text = Val(TextBoxPropertyUnitCharge.Text) * n
    End Sub

    Private Sub TextBoxPropertyUnitCharge_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPropertyUnitCharge.TextChanged
        ' Gives the same total as RentDuration_Changed for when only the charge changes; the end
        ' date is left alone.
        TextBoxTotalRentAmount.Text = Val(TextBoxPropertyUnitCharge.Text) * Val(TextBoxRentDuration.Text)
    End Sub

    ''' <summary>Bill = rent + extra + charges; VAT on the bill; total = bill + VAT - discount.</summary>
    Private Sub Amounts_Changed(sender As Object, e As EventArgs) Handles TextBoxTotalRentAmount.TextChanged, TextBoxExtraPrice.TextChanged, TextBoxChargesAmount.TextChanged, TextBoxVATPercent.TextChanged, TextBoxDiscountAmount.TextChanged, TextBoxSecurityDeposit.TextChanged
        ' Example: rent 1500 + extra 200 + charges 300 = bill 2000; VAT at 15% is 300; a discount
        ' of 100 leaves a total of 2200. A change to the security deposit reruns this, but the
        ' deposit is not added to any amount.
        TextBoxBillAmount.Text = Val(TextBoxTotalRentAmount.Text) + Val(TextBoxExtraPrice.Text) + Val(TextBoxChargesAmount.Text)
        ' Rounded to two places. Setting the VAT box also runs TextBoxVATAmount_TextChanged, which
        ' arrives at the same total.
        TextBoxVATAmount.Text = Math.Round(Val(TextBoxBillAmount.Text) * Val(TextBoxVATPercent.Text) / 100, 2)
        TextBoxTotalAmount.Text = Val(TextBoxBillAmount.Text) + Val(TextBoxVATAmount.Text) - Val(TextBoxDiscountAmount.Text)
    End Sub

    Private Sub TextBoxVATAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVATAmount.TextChanged
        ' When the VAT amount is typed by hand, the total follows it and the VAT percent is left
        ' unchanged.
        TextBoxTotalAmount.Text = Val(TextBoxBillAmount.Text) + Val(TextBoxVATAmount.Text) - Val(TextBoxDiscountAmount.Text)
    End Sub

    Private Sub TextBoxTotalAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTotalAmount.TextChanged
        ' Only the whole part is spelled out: 2200.75 is floored to 2200 before NumberToWords. The
        ' due amount is then refreshed from the same total.
        LabelTotalInWord.Text = NumberToWords(CLng(Math.Floor(Val(TextBoxTotalAmount.Text)))) & " Only"
        ShowDue()
    End Sub

    ''' <summary>A charge line is unit charge times quantity; the charges are their sum.</summary>
    Private Sub DataGridViewPropertyCharges_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPropertyCharges.CellValueChanged
        ' Header cells report row -1, which has no line to update.
        If e.RowIndex < 0 Then Exit Sub
        With DataGridViewPropertyCharges
            ' Only edits to the unit charge or quantity recompute the line: 50 × 4 gives 200.
            ' Writing ItemCharge raises this event again, but for a column outside these two, so
            ' it only re-sums and stops.
            If .Columns(e.ColumnIndex).Name = "ItemUnitCharge" Or .Columns(e.ColumnIndex).Name = "ItemUnitQuantity" Then
                .Item("ItemCharge", e.RowIndex).Value = Val(.Item("ItemUnitCharge", e.RowIndex).Value & "") * Val(.Item("ItemUnitQuantity", e.RowIndex).Value & "")
            End If
            ' Lines without an item name count neither in the names list nor in the sum. The same
            ' filter is used when the lines are saved.
            Dim Lines = .Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso r.Cells("ItemName").Value & "" <> "")
            TextBoxCharges.Text = String.Join(", ", Lines.Select(Function(r) CStr(r.Cells("ItemName").Value)))
            ' Setting the charges amount reruns Amounts_Changed, so the bill, VAT and total
            ' follow.
            TextBoxChargesAmount.Text = Lines.Sum(Function(r) Val(r.Cells("ItemCharge").Value & ""))
        End With
    End Sub

    Private Sub DataGridViewPropertyCharges_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewPropertyCharges.CellContentClick
        ' Committing at once makes CellValueChanged run on the click rather than when the cell is
        ' left.
        DataGridViewPropertyCharges.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    ''' <summary>The VAT of a payment is its percent of the amount paid.</summary>
    Private Sub TextBoxVATPaymentP_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVATPaymentP.TextChanged
        ' Example: a payment of 200 at 15% gives a VAT of 30.
        TextBoxVATPayment.Text = Math.Round(Val(TextBoxPaymentAmount.Text) * Val(TextBoxVATPaymentP.Text) / 100, 2)
    End Sub

    Private Sub TextBoxVATPayment_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVATPayment.TextChanged
        ' The percent is worked back from the VAT typed: 30 on 200 gives 15. It is skipped when
        ' there is no amount, to avoid dividing by zero. It is also skipped while the percent box
        ' has focus, so the two handlers do not rewrite the value being typed.
        If Val(TextBoxPaymentAmount.Text) <> 0 AndAlso Not TextBoxVATPaymentP.Focused Then TextBoxVATPaymentP.Text = Math.Round(Val(TextBoxVATPayment.Text) * 100 / Val(TextBoxPaymentAmount.Text), 2)
    End Sub

    Private Sub ShowDue()
        ' Paid counts each payment's amount plus its discount, read from the grid that
        ' ShowPayments fills; the VAT column is not added.
        Dim Paid As Double = DataGridViewPayments.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Sum(Function(r) Val(r.Cells("Amount").Value & "") + Val(r.Cells("DiscountAmount").Value & ""))
        ' Example: a total of 2200 and one payment of 1000 with a 100 discount leave 1100 due.
        ' Paying more than the total shows a negative due.
        LabelTotalDue.Text = Val(TextBoxTotalAmount.Text) - Paid
    End Sub
#End Region

#Region "Rent and payments"
    ''' <summary>
    ''' Returns True when the rent cannot be saved, after telling the user why; callers exit on
    ''' True.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If PropertyCode() = "" Then
            MessageBox.Show("Select Property", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If
        If TextBoxCustomerList.Text = "" Then
            MessageBox.Show("Add Customer", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If
        Return False
    End Function

    ''' <summary>Saves the rent (new or over the same property and start) with its charge lines.</summary>
    Private Sub ButtonReserve_Click(sender As Object, e As EventArgs) Handles ButtonReserve.Click
        If NotValidData() Then Exit Sub
        ' Exists only chooses the wording of the question; the statement below deletes and inserts
        ' either way.
        Dim Exists As Boolean = Not NoRecordExists("Hotel_Property_Rent", "PropertyCode", PropertyCode(), "RentFrom", RentFrom())
        If MessageBox.Show(If(Exists, "Do you want to update the rent?", "Do you want to save the rent?"), belnelor, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' The batch deletes the rent and its charge lines under the same property and start, then
        ' inserts the rent afresh. An update is therefore a replace, and EntryOn is reset on every
        ' save. Payments in Hotel_Property_Rent_Payment are not deleted and stay under the key.
        cmd = New OleDbCommand("Delete from Hotel_Property_Rent where PropertyCode=? and RentFrom=?; Delete from Hotel_Property_Rent_Payment_Details where PropertyCode=? and RentFrom=?; " &
            "Insert into Hotel_Property_Rent (PropertyCode, RentFrom, RentTo, CustomerList, Comments, RentDuration, RentDurationUnit, UnitCharge, TotalRent, SecurityDeposit, Extra, ExtraPrice, VATPercent, VatAmount, Charges, ChargesAmount, Discount, DiscountAmount, TotalBill, RentStatus, EntryOn, EntryBy) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,getdate(),?)", Conn)
        ' Values follow the ? marks: four key values for the two deletes, then the 21 insert
        ' values, with EntryOn taken from getdate(). TotalBill takes the total after VAT and
        ' discount.
        For Each Value As Object In New Object() {PropertyCode(), RentFrom(), PropertyCode(), RentFrom(), PropertyCode(), RentFrom(), CStr(CDate(DateTimePickerRentDateTo.Value.Date & " " & DateTimePickerRentTimeTo.Value.ToLongTimeString)), TextBoxCustomerList.Text, TextBoxComments.Text,
                Val(TextBoxRentDuration.Text), ComboBoxRentDurationUnit.Text, Val(TextBoxPropertyUnitCharge.Text), Val(TextBoxTotalRentAmount.Text), Val(TextBoxSecurityDeposit.Text), TextBoxExtra.Text, Val(TextBoxExtraPrice.Text), Val(TextBoxVATPercent.Text), Val(TextBoxVATAmount.Text),
                TextBoxCharges.Text, Val(TextBoxChargesAmount.Text), ComboBoxDiscount.Text, Val(TextBoxDiscountAmount.Text), Val(TextBoxTotalAmount.Text), ComboBoxRentStatus.Text, UserName}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        ' One open connection serves the rent and all its charge lines. No transaction wraps them,
        ' so a failing line insert leaves the rows written before it in place.
        Try
            cmd.ExecuteNonQuery()
            For Each row As DataGridViewRow In DataGridViewPropertyCharges.Rows
                ' Blank rows are skipped by the same test used in the charges sum.
                If row.IsNewRow OrElse row.Cells("ItemName").Value & "" = "" Then Continue For
                ' Each line is inserted with a fresh command, keyed by the same property and start
                ' as the rent.
                cmd = New OleDbCommand("Insert into Hotel_Property_Rent_Payment_Details (PropertyCode, RentFrom, ItemName, ItemUnitCharge, ItemUnitQuantity, ItemCharge, ItemChargeDescription) values (?,?,?,?,?,?,?)", Conn)
                For Each Value As Object In New Object() {PropertyCode(), RentFrom(), row.Cells("ItemName").Value, Val(row.Cells("ItemUnitCharge").Value & ""), Val(row.Cells("ItemUnitQuantity").Value & ""), Val(row.Cells("ItemCharge").Value & ""), row.Cells("ItemChargeDescription").Value & ""}
                    cmd.Parameters.AddWithValue("?", Value)
                Next
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Conn.Close()
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        Conn.Close()
        ' Setting this box to 'code#start' runs TextBoxRentFrom_TextChanged, which reloads the
        ' rent just saved from the database into the form.
        TextBoxRentFrom.Text = PropertyCode() & "#" & RentFrom()
        MessageBox.Show("Record saved properly.", belnelor)
    End Sub

    ''' <summary>A payment against the rent, numbered after the last receipt.</summary>
    Private Sub ButtonMakePayment_Click(sender As Object, e As EventArgs) Handles ButtonMakePayment.Click
        ' A payment needs a saved rent under the current property and start; NoRecordExists
        ' returning true means there is none.
        If PropertyCode() = "" OrElse NoRecordExists("Hotel_Property_Rent", "PropertyCode", PropertyCode(), "RentFrom", RentFrom()) Then
            MessageBox.Show("Save the rent first", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Rejected only when both the amount and the discount are zero or less. A discount-only
        ' payment, such as amount 0 with discount 50, is accepted.
        If Val(TextBoxPaymentAmount.Text) <= 0 And Val(TextBoxDiscountPayment.Text) <= 0 Then
            MessageBox.Show("Provide Payment Amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to make the payment?", belnelor, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' The receipt number is worked out inside the insert as the highest receipt in the whole
        ' table plus one. Receipt numbers therefore run across all rents rather than per rent.
        cmd = New OleDbCommand("Insert into Hotel_Property_Rent_Payment (PropertyCode, RentFrom, ReceiptNumber, PaymentOn, PaymentAmount, VATAmount, DiscountAmount, PaymentType, PaymentDetails, EntryBy, EntryOn) values (?,?,(select coalesce(max(ReceiptNumber),0)+1 from Hotel_Property_Rent_Payment),?,?,?,?,?,?,?,getdate())", Conn)
        For Each Value As Object In New Object() {PropertyCode(), RentFrom(), CStr(CDate(DateTimePickerPaymentDate.Value.Date & " " & DateTimePickerPaymentTime.Value.ToLongTimeString)), Val(TextBoxPaymentAmount.Text), Val(TextBoxVATPayment.Text), Val(TextBoxDiscountPayment.Text), ComboBoxPaymentType.Text, TextBoxPaymentDetails.Text, UserName}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
        ' The inputs are cleared, and ShowPayments then lists the new receipt and recomputes the
        ' due amount.
        TextBoxPaymentAmount.Text = ""
        TextBoxDiscountPayment.Text = ""
        ShowPayments()
        MessageBox.Show("Payment saved.", belnelor)
    End Sub

    Private Sub ShowPayments()
        ' Payments are matched on the property and on the start built from the pickers, and
        ' ordered by receipt.
        cmd = New OleDbCommand("select ReceiptNumber, PaymentOn, PaymentAmount, VATAmount, DiscountAmount, PaymentDetails, EntryBy from Hotel_Property_Rent_Payment where PropertyCode=? and RentFrom=? order by ReceiptNumber", Conn)
        cmd.Parameters.AddWithValue("@PropertyCode", PropertyCode())
        cmd.Parameters.AddWithValue("@RentFrom", RentFrom())
        da.SelectCommand = cmd
        If ds.Tables("HotelRentPayments") IsNot Nothing Then ds.Tables("HotelRentPayments").Clear()
        da.Fill(ds, "HotelRentPayments")
        ' Rows go into the grid by position; ShowDue reads its Amount and DiscountAmount columns.
        DataGridViewPayments.Rows.Clear()
        For Each row As DataRow In ds.Tables("HotelRentPayments").Rows
            DataGridViewPayments.Rows.Add(row("ReceiptNumber"), row("PaymentOn"), row("PaymentAmount"), row("VATAmount"), row("DiscountAmount"), row("PaymentDetails"), row("EntryBy"))
        Next
        ShowDue()
    End Sub

    ''' <summary>Finds a rent on the search form; the one picked comes back as "code#start" in TextBoxRentFrom.</summary>
    Private Sub ButtonLoadRentRecord_Click(sender As Object, e As EventArgs) Handles ButtonLoadRentRecord.Click
        ' The search form opens as another child of the same MDI parent and does not block. The
        ' rent is loaded later, when the search form writes into TextBoxRentFrom.
        Dim Search As New Hotel_Property_Rent_Search
        Search.passTextbox(TextBoxRentFrom, 1, Me.Name)
        Search.MdiParent = Me.MdiParent
        Search.Show()
    End Sub

    ''' <summary>The rent named "code#start" is shown with its customers, charges and payments.</summary>
    Private Sub TextBoxRentFrom_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRentFrom.TextChanged
        ' Runs only for text of the form 'code#start' with a date after the '#'; any other text,
        ' such as partial typing, is ignored.
        If Not TextBoxRentFrom.Text.Contains("#") OrElse Not IsDate(TextBoxRentFrom.Text.Split("#")(1)) Then Exit Sub
        ' Calls the same procedure the reports use, with blank period arguments and one property
        ' and start; its first row carries the rent.
        cmd = New OleDbCommand("exec spHotelPropertyRentWithPayment ?,?,?,?", Conn)
        ' The start is passed through CDate and CStr, giving the same text that RentFrom builds.
        For Each Value As Object In New Object() {"", "", TextBoxRentFrom.Text.Split("#")(0), CStr(CDate(TextBoxRentFrom.Text.Split("#")(1)))}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        If ds.Tables("HotelRent") IsNot Nothing Then ds.Tables("HotelRent").Clear()
        da.Fill(ds, "HotelRent")
        If ds.Tables("HotelRent").Rows.Count = 0 Then Exit Sub
        ' Loading stops the customer combo lookups while the boxes are set.
        Loading = True
        With ds.Tables("HotelRent").Rows(0)
            ' The picked property sets the first half of the key; the pickers below set the start
            ' that RentFrom reads back.
            ComboBoxProperty.Text = .Item("PropertyCode") & " # " & .Item("PropertyDisplayName")
            DateTimePickerRentDateFrom.Value = CDate(.Item("RentFrom"))
            DateTimePickerRentTimeFrom.Value = CDate(.Item("RentFrom"))
            ComboBoxRentDurationUnit.Text = .Item("RentDurationUnit") & ""
            ' The unit charge is set before the duration, so the recomputed total rent uses the
            ' stored charge.
            TextBoxPropertyUnitCharge.Text = .Item("UnitCharge") & ""
            ' Setting the duration moves the end date from the start; the stored RentTo then
            ' overrides it.
            TextBoxRentDuration.Text = .Item("RentDuration") & ""
            DateTimePickerRentDateTo.Value = CDate(.Item("RentTo"))
            DateTimePickerRentTimeTo.Value = CDate(.Item("RentTo"))
            TextBoxSecurityDeposit.Text = .Item("SecurityDeposit") & ""
            TextBoxExtra.Text = .Item("Extra") & ""
            TextBoxExtraPrice.Text = .Item("ExtraPrice") & ""
            TextBoxComments.Text = .Item("Comments") & ""
            ComboBoxRentStatus.Text = .Item("RentStatus") & ""
            ComboBoxDiscount.Text = .Item("Discount") & ""
            TextBoxDiscountAmount.Text = .Item("DiscountAmount") & ""
            ' The VAT percent is set last, so Amounts_Changed recomputes the VAT and total from
            ' the restored boxes. The stored VatAmount and TotalBill are not read.
            TextBoxVATPercent.Text = .Item("VATPercent") & ""
            DataGridViewCustomer.Rows.Clear()
            ' CustomerList is split on commas and each name is looked up on its own. An empty list
            ' still gives one row with a blank code.
            For Each Code As String In (.Item("CustomerList") & "").Split(","c)
                DataGridViewCustomer.Rows.Add(Code, GetSingleData("Customer", "CUSTOMER_NAME", "select CUSTOMER_NAME from Customer where CUSTOMER_CODE=?", Code))
            Next
        End With
        cmd = New OleDbCommand("select ItemName, ItemUnitCharge, ItemUnitQuantity, ItemCharge, ItemChargeDescription from Hotel_Property_Rent_Payment_Details where PropertyCode=? and RentFrom=?", Conn)
        ' The charge lines are keyed by the property and start just set in the controls.
        cmd.Parameters.AddWithValue("@PropertyCode", PropertyCode())
        cmd.Parameters.AddWithValue("@RentFrom", RentFrom())
        da.SelectCommand = cmd
        If ds.Tables("HotelRentCharges") IsNot Nothing Then ds.Tables("HotelRentCharges").Clear()
        da.Fill(ds, "HotelRentCharges")
        DataGridViewPropertyCharges.Rows.Clear()
        For Each row As DataRow In ds.Tables("HotelRentCharges").Rows
            DataGridViewPropertyCharges.Rows.Add(row("ItemName"), row("ItemUnitCharge"), row("ItemUnitQuantity"), row("ItemCharge"), row("ItemChargeDescription"))
        Next
        ' Loading is cleared before the customer list and payments are rebuilt.
        Loading = False
        ListCustomers()
        ShowPayments()
    End Sub

    ''' <summary>The status and comments of the rent are written to it, the comments stamped with the time and user.</summary>
    Private Sub ButtonUpdateLog_Click(sender As Object, e As EventArgs) Handles ButtonUpdateLog.Click
        If PropertyCode() = "" OrElse NoRecordExists("Hotel_Property_Rent", "PropertyCode", PropertyCode(), "RentFrom", RentFrom()) Then
            MessageBox.Show("Save the rent first", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        cmd = New OleDbCommand("Update Hotel_Property_Rent set RentStatus=?, Comments=? where PropertyCode=? and RentFrom=?", Conn)
        ' The new status is appended to the comments as a line like '[dd/MM/yyyy hh:mm tt user:
        ' Rented]', after whatever text the box holds.
        For Each Value As Object In New Object() {ComboBoxRentStatus.Text, TextBoxComments.Text & vbCrLf & "[" & Format(Now, "dd/MM/yyyy hh:mm tt") & " " & UserName & ": " & ComboBoxRentStatus.Text & "]", PropertyCode(), RentFrom()}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
        ' The stored comments are read back, so the box shows the stamp and the next update
        ' appends after it.
        TextBoxComments.Text = GetSingleData("Hotel_Property_Rent", "Comments", "select Comments from Hotel_Property_Rent where PropertyCode=? and RentFrom=?", PropertyCode(), RentFrom())
        MessageBox.Show("Log updated.", belnelor)
    End Sub

    Private Sub ComboBoxRentStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRentStatus.SelectedIndexChanged
        ' Only this button is disabled; ButtonMakePayment_Click itself does not look at the
        ' status.
        ButtonMakePayment.Enabled = ComboBoxRentStatus.Text <> "Cancelled"
    End Sub
#End Region

#Region "Reports"
    ''' <summary>Shows a rent report: the rents of the procedure's arguments, payments of the period as a second table.</summary>
    Private Sub ShowRentReport(ByVal ReportFile As String, ByVal DateFrom As String, ByVal DateTo As String, ByVal OneProperty As String, ByVal OneRentFrom As String)
        Try
            ' The four arguments are positional: period from and to, then one property and one
            ' start. The invoice fills the last two, and the payment report fills the first two.
            cmd = New OleDbCommand("exec spHotelPropertyRentWithPayment ?,?,?,?", Conn)
            For Each Value As Object In New Object() {DateFrom, DateTo, OneProperty, OneRentFrom}
                cmd.Parameters.AddWithValue("?", Value)
            Next
            da.SelectCommand = cmd
            If ds.Tables("HotelRentReport") IsNot Nothing Then ds.Tables("HotelRentReport").Clear()
            da.Fill(ds, "HotelRentReport")
            ' An empty result shows a message and no report.
            If ds.Tables("HotelRentReport").Rows.Count = 0 Then
                MessageBox.Show("There is no record", belnelor)
                Exit Sub
            End If
            Dim RPT As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is loaded from the Reports folder under ResourcePath.
            RPT.Load(ResourcePath + "\Reports\" & ReportFile)
            RPT.SetDataSource(ds.Tables("HotelRentReport"))
            RPT.SetParameterValue("Company", companyTitle)
            RPT.SetParameterValue("UserName", UserName)
            ' InWord is the total in words of the rent currently on the form, and it is passed the
            ' same way for the payment report.
            RPT.SetParameterValue("InWord", LabelTotalInWord.Text)
            Dim Report As New Report
            Report.CrystalReportViewer1.ReportSource = RPT
            Report.WindowState = FormWindowState.Maximized
            Report.MdiParent = Me.MdiParent
            Report.Show()
        Catch ex As Exception
            ' Any failure in the query or the report is shown as a message.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonRentAndReport_Click(sender As Object, e As EventArgs) Handles ButtonRentAndReport.Click
        ' Saves first, and the user may answer No to the question.
        ButtonReserve_Click(sender, e)
        ' Prints only when a rent now exists at the key. That includes a rent already on file when
        ' the user declined to update it.
        If Not NoRecordExists("Hotel_Property_Rent", "PropertyCode", PropertyCode(), "RentFrom", RentFrom()) Then ButtonInvoicePrint_Click(sender, e)
    End Sub

    Private Sub ButtonInvoicePrint_Click(sender As Object, e As EventArgs) Handles ButtonInvoicePrint.Click
        ' Blank period and one rent: the current property and start.
        ShowRentReport("CrystalReportHotelPropertyRentInvoice.rpt", "", "", PropertyCode(), RentFrom())
    End Sub

    Private Sub ButtonPaymentReport_Click(sender As Object, e As EventArgs) Handles ButtonPaymentReport.Click
        ' Each end of the period joins a date picker with a time picker. Property and start are
        ' blank, so the whole period is reported.
        ShowRentReport("CrystalReportHotelPropertyRentPayment.rpt", CStr(CDate(DTPFrom.Value.Date & " " & DTPTimeFrom.Value.ToLongTimeString)), CStr(CDate(DTPTo.Value.Date & " " & DTPTimeTo.Value.ToLongTimeString)), "", "")
    End Sub
#End Region

#Region "Reminders"
    ''' <summary>A reminder for the property at the date and time given.</summary>
    Private Sub ButtonReminder_Click(sender As Object, e As EventArgs) Handles ButtonReminder.Click
        ' Both the text and a property from the reminder combo are required; that property is
        ' chosen separately from the rent's property.
        If Trim(TextBoxReminder.Text) = "" Or ComboBoxReminderProperty.Text.Split("#")(0).Trim = "" Then
            MessageBox.Show("Select property and write the reminder.", belnelor)
            Exit Sub
        End If
        cmd = New OleDbCommand("Insert into Hotel_Reminders (ReminderFor, ReminderOn, PropertyCode, EntryBy) values (?,?,?,?)", Conn)
        ' ReminderOn joins the reminder date and time pickers as text, in the same way RentFrom
        ' does.
        For Each Value As Object In New Object() {TextBoxReminder.Text, CStr(CDate(DateTimePickerReminderDate.Value.Date & " " & DateTimePickerReminderTime.Value.ToLongTimeString)), ComboBoxReminderProperty.Text.Split("#")(0).Trim, UserName}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
        TextBoxReminder.Text = ""
        ' The box is cleared and the list is reread for the reminder property.
        ShowReminders()
    End Sub

    Private Sub ComboBoxReminderProperty_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxReminderProperty.SelectedIndexChanged
        ShowReminders()
    End Sub

    Private Sub ShowReminders()
        ' With the blank choice the code is '', and only reminders stored with an empty property
        ' code are listed.
        cmd = New OleDbCommand("select ReminderFor, ReminderOn from Hotel_Reminders where PropertyCode=? order by ReminderOn", Conn)
        cmd.Parameters.AddWithValue("@PropertyCode", ComboBoxReminderProperty.Text.Split("#")(0).Trim)
        da.SelectCommand = cmd
        If ds.Tables("HotelReminders") IsNot Nothing Then ds.Tables("HotelReminders").Clear()
        da.Fill(ds, "HotelReminders")
        DataGridViewReminder.Rows.Clear()
        For Each row As DataRow In ds.Tables("HotelReminders").Rows
            DataGridViewReminder.Rows.Add(row("ReminderFor"), row("ReminderOn"))
        Next
    End Sub

    ''' <summary>A reminder row deleted from the grid is deleted from the property's reminders.</summary>
    Private Sub DataGridViewReminder_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridViewReminder.UserDeletedRow
        ' Rows are matched on property, text and time, so any duplicates of the deleted row are
        ' removed with it. The property is the reminder combo's, which is the one ShowReminders
        ' listed.
        cmd = New OleDbCommand("Delete from Hotel_Reminders where PropertyCode=? and ReminderFor=? and ReminderOn=?", Conn)
        ' The time cell holds the value read from the database; CStr turns it into text for the
        ' comparison.
        For Each Value As Object In New Object() {ComboBoxReminderProperty.Text.Split("#")(0).Trim, e.Row.Cells("ReminderFor").Value, CStr(e.Row.Cells("ReminderOn").Value)}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        cmd.ExecuteNonQuery()
        Conn.Close()
    End Sub

    ''' <summary>The reminders that are due (by now) for every property, shown in the box.</summary>
    Private Sub TextBoxReminderDisplay_Click(sender As Object, e As EventArgs) Handles TextBoxReminderDisplay.Click
        ' Due means ReminderOn at or before the server's current time; reminders with an empty
        ' property code are left out.
        da.SelectCommand = New OleDbCommand("select PropertyCode, ReminderFor, ReminderOn from Hotel_Reminders where PropertyCode <> '' and ReminderOn <= getdate() order by ReminderOn", Conn)
        If ds.Tables("HotelRemindersDue") IsNot Nothing Then ds.Tables("HotelRemindersDue").Clear()
        da.Fill(ds, "HotelRemindersDue")
        ' Each reminder becomes one line: the time as dd/MM/yyyy hh:mm tt, then the property code,
        ' then the text.
        TextBoxReminderDisplay.Text = String.Join(vbCrLf, ds.Tables("HotelRemindersDue").Rows.Cast(Of DataRow).Select(Function(r) Format(CDate(r("ReminderOn")), "dd/MM/yyyy hh:mm tt") & " " & r("PropertyCode") & ": " & r("ReminderFor")))
    End Sub
#End Region
End Class
