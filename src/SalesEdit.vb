' Lists the sales recorded between two picked dates, and lets the user open one for editing in a
' SalesLotWise form or void it. FillRecords loads the SALES rows for the range into the dataset
' and copies them into DataGridView1. Double-clicking a row header copies that sale's invoice
' number and displayed date into textboxes, and the edit and void handlers use that pair as the
' key for their queries. Every query goes through the one adapter da into the one dataset ds,
' using the shared SqlText, cmd and Conn variables. Captions are applied on Shown, which runs
' after Load has already filled the grid.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class SalesEdit
    ''' <summary>
    ''' Holds the list query; FillRecords replaces it on each call.
    ''' </summary>
    Private cmdSelect As OleDb.OleDbCommand
    ''' <summary>
    ''' Each load goes into its own named table here (SALES, SaleForEdit, CUSTOMER, IntorySalesBy,
    ''' VoidSalesItems), and handlers clear their table before refilling so rows do not build up
    ''' across calls.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Shared by every query in the form; its SelectCommand is swapped before each Fill.
    ''' </summary>
    Private da As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Index of the grid column the search text is matched against; it starts at 0 to match the
    ''' "Search by" caption set on Load and changes when a cell is clicked.
    ''' </summary>
    Private col As Integer = 0

    Private Sub FillRecords()
        ' Drops every table in ds, not only SALES, so the other handlers recreate their tables on
        ' their next Fill.
        ds.Tables.Clear()
        ' The range is inclusive of whole days: the From date gets 00:00:00 and the To date
        ' 23:59:59 appended, so picking the same day in both includes every sale on that day. The
        ' CDate results are concatenated into the SQL as text, in the current culture's date
        ' format.
        SqlText = "SELECT " & _
                      "INVOICE_NUMBER, " & _
                      "SALES_DATE," & _
                      "SALES_PERSON, " & _
                      " VAT, " & _
                      "SERVICE_CHARGE, " & _
                      "DISCOUNT_AMOUNT, " & _
                      "CustomerDiscountAmount, " & _
                      "TOTAL_AMOUNT," & _
                      "AMOUNT_GIVEN, " & _
                      "RETURN_AMOUNT, " & _
                      "ENTRY_ON, " & _
                      "ENTRY_BY, " & _
                      "SALES_STATUS, " & _
                      "REMARKS " & _
                     "FROM SALES " & _
                     "WHERE SALES_DATE >= '" & CDate(DTPFrom.Value.Date & " 00:00:00") & "' AND " & _
                      "SALES_DATE <= '" & CDate(DTPTo.Value.Date & " 23:59:59") & "'"

        cmdSelect = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmdSelect
        da.Fill(ds, "SALES")

        ' Only rows are cleared; the designed columns stay and are addressed by name below.
        DataGridView1.Rows.Clear()

        With ds.Tables("SALES")
            ' Counter always equals i, because exactly one grid row is added per table row.
            Dim Counter As Integer = 0
            For i As Integer = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()
                DataGridView1.Item("INVOICE_NUMBER", Counter).Value = .Rows(i)("INVOICE_NUMBER")
                DataGridView1.Item("SALES_DATE", Counter).Value = .Rows(i)("SALES_DATE")
                DataGridView1.Item("SALES_PERSON", Counter).Value = .Rows(i)("SALES_PERSON")
                DataGridView1.Item("VAT", Counter).Value = .Rows(i)("VAT")
                DataGridView1.Item("SERVICE_CHARGE", Counter).Value = .Rows(i)("SERVICE_CHARGE")
                DataGridView1.Item("DISCOUNT_AMOUNT", Counter).Value = .Rows(i)("DISCOUNT_AMOUNT")
                DataGridView1.Item("CustomerDiscountAmount", Counter).Value = .Rows(i)("CustomerDiscountAmount")
                DataGridView1.Item("TOTAL_AMOUNT", Counter).Value = .Rows(i)("TOTAL_AMOUNT")
                DataGridView1.Item("AMOUNT_GIVEN", Counter).Value = .Rows(i)("AMOUNT_GIVEN")
                ' The grid column named MEAL_SAVED shows the RETURN_AMOUNT field.
                DataGridView1.Item("MEAL_SAVED", Counter).Value = .Rows(i)("RETURN_AMOUNT")
                DataGridView1.Item("ENTRY_ON", Counter).Value = .Rows(i)("ENTRY_ON")
                DataGridView1.Item("ENTRY_BY", Counter).Value = .Rows(i)("ENTRY_BY")
                DataGridView1.Item("SALES_STATUS", Counter).Value = .Rows(i)("SALES_STATUS")
                DataGridView1.Item("REMARKS", Counter).Value = .Rows(i)("REMARKS")
                Counter = Counter + 1
            Next
        End With

    End Sub

    ''' <summary>
    ''' The grid is filled before the caption is set, and the caption uses column 0's header to
    ''' match col's starting value.
    ''' </summary>
    Private Sub SalesEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        FillRecords()
        Me.WindowState = FormWindowState.Maximized
        GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(0).HeaderText
    End Sub

    ''' <summary>
    ''' Loads the current row into the textboxes that ButtonEditSale_Click and ButtonVoid_Click read
    ''' as the selected sale.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        ' With no rows there is no CurrentRow to read.
        If DataGridView1.Rows.Count < 1 Then Exit Sub
        Dim RowIndex As Integer = DataGridView1.CurrentRow.Index
        Dim SalesStatus As String = ""


        With DataGridView1
            TextBoxInvoiceNumber.Text = .Item("INVOICE_NUMBER", RowIndex).Value
            ' The date is copied as its displayed text; the edit and void queries pass this text
            ' back as the SALES_DATE parameter, and CellClick compares against it.
            TextBoxSalesDate.Text = .Item("SALES_DATE", RowIndex).FormattedValue
            If IsDBNull(.Item("SALES_STATUS", RowIndex).Value) Then SalesStatus = ""
            ' A DBNull status becomes an empty string, which leads to the Void caption below.
            SalesStatus = IIf(IsDBNull(.Item("SALES_STATUS", RowIndex).Value), "", .Item("SALES_STATUS", RowIndex).Value)

            ' Status "V" marks a voided sale; any other value, including empty, gives the Void
            ' caption.
            ButtonVoid.Text = IIf(SalesStatus = "V", "Unvoid", "Void")
            ' The Bengali captions for the same two states are also recognised by
            ' ButtonVoid_Click.
            If SystemLanguage = "BN" Then ButtonVoid.Text = IIf(SalesStatus = "V", "আনভয়েড", "ভয়েড")

            TextBoxRemarks.Text = IIf(IsDBNull(.Item("REMARKS", RowIndex).Value), "", .Item("REMARKS", RowIndex).Value)
        End With
    End Sub

    ''' <summary>
    ''' Returns True after showing a message and focusing the empty box; the invoice is checked
    ''' first, so at most one message appears per call.
    ''' </summary>
    Private Function NotValidData() As Boolean

        If Trim(TextBoxInvoiceNumber.Text) = "" Then
            Call MessageBox.Show("Select Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxInvoiceNumber.Focus()
            Return True
        End If

        If Trim(TextBoxSalesDate.Text) = "" Then
            Call MessageBox.Show("Provide Record", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxSalesDate.Focus()
            Return True
        End If


        Return False

    End Function

    ''' <summary>
    ''' Hides each row whose value in column col does not contain the typed text, ignoring case, by
    ''' matching with Like against "*text*". For example, typing "12" with the invoice column chosen
    ''' leaves only the invoices containing 12. Empty text gives "**", which shows every row.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' When the chosen column's header is "Barcode Qty", typing leaves the rows unchanged.
        If GroupBoxSearch.Text = "Search by - Barcode Qty" Then
            Exit Sub
        End If
        Dim sSearchString As String = "*" & TextBoxSearchValue.Text.ToUpper & "*"

        Try
            For Row As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Both sides are upper-cased, and characters such as ?, # and [ in the typed text
                ' act as Like wildcards rather than literal characters.
                DataGridView1.Rows(Row).Visible = IIf(DataGridView1(col, Row).Value.ToString.ToUpper Like sSearchString, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    ''' <summary>
    ''' Header-row clicks are ignored. A cell click sets both the search column and its caption, and
    ''' refreshes the void caption when the clicked row is the sale loaded in the textboxes.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex <> -1 Then
            GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex
            ' The row is matched on the same invoice and displayed-date pair used as the key
            ' elsewhere; Convert.ToString turns DBNull into an empty string.
            If Convert.ToString(DataGridView1.Item("INVOICE_NUMBER", e.RowIndex).Value) = TextBoxInvoiceNumber.Text AndAlso Convert.ToString(DataGridView1.Item("SALES_DATE", e.RowIndex).FormattedValue) = TextBoxSalesDate.Text Then
                ButtonVoid.Text = IIf(Convert.ToString(DataGridView1.Item("SALES_STATUS", e.RowIndex).Value) = "V", "Unvoid", "Void")
                If SystemLanguage = "BN" Then ButtonVoid.Text = IIf(Convert.ToString(DataGridView1.Item("SALES_STATUS", e.RowIndex).Value) = "V", "আনভয়েড", "ভয়েড")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected sale with its items and product data, copies it into a new SalesLotWise
    ''' form along with the old invoice number and date, fills that form's customer and serve-by
    ''' lists, and shows it as "Edit Sale".
    ''' </summary>
    Private Sub ButtonEditSale_Click(sender As Object, e As EventArgs) Handles ButtonEditSale.Click
        If TextBoxInvoiceNumber.Text = "" Then
            MessageBox.Show("Please select the sale invoice.")
            Exit Sub
        End If

        ' The left joins keep the sale row even when it has no items, and each item adds a row
        ' that repeats the SALES columns. ItemUnitCost is the unit cost plus its VAT percent,
        ' rounded to 2 places; for example, cost 100 with VAT 15 gives 100 + 100*15*.01 = 115.
        SqlText = "select SALES.*," &
                      "SALES_ITEMS.AMT," &
                      "SALES_ITEMS.CostAmount ," &
                      "SALES_ITEMS.ITEM_CODE," &
                      "SALES_ITEMS.QTY," &
                      "SALES_ITEMS.ReceiveDate," &
                      "SALES_ITEMS.ExpireDate," &
                      "round(Product_Unit_Cost+Product_Unit_Cost*Product_VAT*.01,2) as ItemUnitCost," &
                      " PRODUCT_NAME, " &
                      "PRODICT_RED_LEVEL " &
                      "from sales " &
                      "left outer join SALES_ITEMS on SALES.INVOICE_NUMBER= SALES_ITEMS.INVOICE_NUMBER and SALES.SALES_DATE=SALES_ITEMS.SALES_DATE " &
                      "left outer join PRODUCT on SALES_ITEMS.ITEM_CODE=PRODUCT.PRODUCT_CODE  where sales.INVOICE_NUMBER = ? and sales.SALES_DATE = ?"
        ' OleDb binds "?" by position, so the invoice must be added before the date to match the
        ' WHERE clause.
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("?", TextBoxInvoiceNumber.Text)
        cmd.Parameters.AddWithValue("?", TextBoxSalesDate.Text)
        da.SelectCommand = cmd
        ' Clearing first stops a second edit from appending to the rows of the previous one.
        If Not ds.Tables("SaleForEdit") Is Nothing Then ds.Tables("SaleForEdit").Clear()
        da.Fill(ds, "SaleForEdit")

        Dim SalesLotWiseInstance As New SalesLotWise

        With ds.Tables("SaleForEdit")
            SalesLotWiseInstance.OldInvoiceNo = TextBoxInvoiceNumber.Text
            SalesLotWiseInstance.OldSaleDateTime = TextBoxSalesDate.Text
            SalesLotWiseInstance.DateTimePickerSaleDate.Value = CDate(TextBoxSalesDate.Text)
            ' Item rows are copied only when the sale's status is "A"; any other status opens the
            ' form with header fields but an empty item grid.
            If ds.Tables("SaleForEdit").Rows(0)("SALES_STATUS") = "A" Then
                Dim Counter As Integer = 0
                For i As Integer = 0 To .Rows.Count - 1
                    SalesLotWiseInstance.DataGridView1.Rows.Add()
                    SalesLotWiseInstance.DataGridView1.Item("ITEM_CODE", Counter).Value = .Rows(i)("ITEM_CODE")
                    SalesLotWiseInstance.DataGridView1.Item("ITEM_NAME", Counter).Value = .Rows(i)("PRODUCT_NAME")
                    SalesLotWiseInstance.DataGridView1.Item("QTY", Counter).Value = .Rows(i)("QTY")
                    SalesLotWiseInstance.DataGridView1.Item("AMOUNT", Counter).Value = .Rows(i)("AMT")
                    ' The line total is quantity times amount; for example, QTY 3 and AMT 20 give
                    ' 60.
                    SalesLotWiseInstance.DataGridView1.Item("Total", Counter).Value = .Rows(i)("QTY") * .Rows(i)("AMT")
                    SalesLotWiseInstance.DataGridView1.Item("PRODICTREDLEVEL", Counter).Value = .Rows(i)("PRODICT_RED_LEVEL")

                    SalesLotWiseInstance.DataGridView1.Item("ItemUnitCost", Counter).Value = .Rows(i)("ItemUnitCost")
                    SalesLotWiseInstance.DataGridView1.Item("ReceiveDate", Counter).Value = .Rows(i)("ReceiveDate")
                    SalesLotWiseInstance.DataGridView1.Item("ExpireDate", Counter).Value = .Rows(i)("ExpireDate")
                    Counter = Counter + 1
                Next
            End If

        End With


        ' The Union puts a blank entry with code '0' in the list and removes duplicate rows. Each
        ' name is built as "name code", the same form the combo text is set to further down.
        SqlText = "select ' ' as CustomerName, '0' as Customer_Code Union select  CUSTOMER_NAME + ' ' + CUSTOMER_CODE as CustomerName, CUSTOMER_CODE from customer"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not ds.Tables("CUSTOMER") Is Nothing Then ds.Tables("CUSTOMER").Clear()
        da.Fill(ds, "CUSTOMER")
        If ds.Tables("CUSTOMER").Rows.Count > 0 Then
            PopulateComboV2(SalesLotWiseInstance.ComboBoxCustomer, ds.Tables("CUSTOMER"), "CustomerName", "CUSTOMER_CODE")
        End If

        ' Adds a blank first choice to the serve-by list.
        SqlText = "select '' as ServeBy_Name Union select ServeBy_Name from InventoryServeBy"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not ds.Tables("IntorySalesBy") Is Nothing Then ds.Tables("IntorySalesBy").Clear()
        da.Fill(ds, "IntorySalesBy")
        If ds.Tables("IntorySalesBy").Rows.Count > 0 Then
            PopulateComboV2(SalesLotWiseInstance.ComboBoxServeBy, ds.Tables("IntorySalesBy"), "ServeBy_Name", "ServeBy_Name")
        End If

        ' The percentage inputs are locked and the stored amount boxes below are editable, so the
        ' edit form shows the saved amounts as entered.
        SalesLotWiseInstance.TextBoxVATPercent.Enabled = False
        SalesLotWiseInstance.TextBoxServiceChargePercent.Enabled = False
        SalesLotWiseInstance.TextBoxDiscountPercent.Enabled = False
        SalesLotWiseInstance.TextBoxCustomerDiscountPercent.Enabled = False

        SalesLotWiseInstance.TextBoxTotalVAT.Enabled = True
        SalesLotWiseInstance.TextBoxTotalServiceCharge.Enabled = True
        SalesLotWiseInstance.TextBoxTotalDiscount.Enabled = True
        SalesLotWiseInstance.TextBoxCustomerDiscountAmount.Enabled = True

        ' Header values come from the first row; every joined row carries the same SALES values.
        SalesLotWiseInstance.TextBoxTotalVAT.Text = ds.Tables("SaleForEdit").Rows(0)("VAT_AMOUNT")
        SalesLotWiseInstance.TextBoxTotalServiceCharge.Text = ds.Tables("SaleForEdit").Rows(0)("SERVICE_CHARGE_AMOUNT")
        SalesLotWiseInstance.TextBoxTotalDiscount.Text = ds.Tables("SaleForEdit").Rows(0)("DISCOUNT_AMOUNT")
        SalesLotWiseInstance.TextBoxCustomerDiscountAmount.Text = ds.Tables("SaleForEdit").Rows(0)("CustomerDiscountAmount")

        ' Rebuilt as "name code" to match the entries loaded into the customer list.
        SalesLotWiseInstance.ComboBoxCustomer.Text = ds.Tables("SaleForEdit").Rows(0)("CustomerName") & " " & ds.Tables("SaleForEdit").Rows(0)("CustomerID")

        SalesLotWiseInstance.TextBoxCustomerName.Text = ds.Tables("SaleForEdit").Rows(0)("CustomerName")
        SalesLotWiseInstance.TextBoxCustomerAddress.Text = ds.Tables("SaleForEdit").Rows(0)("CustomerAddress")

        SalesLotWiseInstance.TextBoxCashAmount.Text = ds.Tables("SaleForEdit").Rows(0)("CASH_AMOUNT")
        SalesLotWiseInstance.TextBoxCheckAmount.Text = ds.Tables("SaleForEdit").Rows(0)("CHECK_AMOUNT")
        SalesLotWiseInstance.TextBoxBankCardAmount.Text = ds.Tables("SaleForEdit").Rows(0)("BANK_CARD_AMOUNT")
        SalesLotWiseInstance.TextBoxCheckDetails.Text = ds.Tables("SaleForEdit").Rows(0)("CheckAmountDetails")
        SalesLotWiseInstance.TextBoxCardDetails.Text = ds.Tables("SaleForEdit").Rows(0)("CardAmountDetails")
        SalesLotWiseInstance.TextBoxRemarks.Text = ds.Tables("SaleForEdit").Rows(0)("SalesNote")
        SalesLotWiseInstance.ComboBoxServeBy.Text = ds.Tables("SaleForEdit").Rows(0)("SALES_PERSON")
        SalesLotWiseInstance.ComboBoxCopies.Text = "1"

        SalesLotWiseInstance.btnSave.Text = "Save"
        SalesLotWiseInstance.Text = "Edit Sale"
        SalesLotWiseInstance.Show()

    End Sub

    ''' <summary>
    ''' Voids the selected sale with one batch in a single command. The batch sets SALES_STATUS to
    ''' 'V' with the remarks and user, runs spUpdateStock, and then runs one spInventoryStockRemain
    ''' "Receive" call for each item of the sale.
    ''' </summary>
    Private Sub ButtonVoid_Click(sender As Object, e As EventArgs) Handles ButtonVoid.Click
        Dim VoidSqlText As String = ""
        Dim UndoSqlText As String = ""
        ' Created before validation; its command text is replaced with the built batch just before
        ' execution.
        Dim VoidCommand As New OleDb.OleDbCommand(SqlText, Conn)

        If NotValidData() = True Then
            Exit Sub
        End If

        ' Both the English and the Bengali caption lead into the void path.
        If ButtonVoid.Text = "Void" Or ButtonVoid.Text = "ভয়েড" Then
            If MessageBox.Show("Do you want to void? Once you void can not unvoid?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If


            SqlText = "select * from SALES_ITEMS Where INVOICE_NUMBER=? and SALES_DATE=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", TextBoxInvoiceNumber.Text)
            cmd.Parameters.AddWithValue("?", TextBoxSalesDate.Text)
            da.SelectCommand = cmd
            If Not ds.Tables("VoidSalesItems") Is Nothing Then ds.Tables("VoidSalesItems").Clear()

            da.Fill(ds, "VoidSalesItems")

            ' Parameters are positional, so their order must follow the "?" marks in the batch.
            ' The first four fill the UPDATE (remarks, user, invoice, date), then seven follow for
            ' each item's Exec call, so a sale with two items gets 4 + 14 = 18 parameters.
            VoidCommand.Parameters.Clear()
            VoidCommand.Parameters.AddWithValue("?", TextBoxRemarks.Text)
            VoidCommand.Parameters.AddWithValue("?", UserName)
            VoidCommand.Parameters.AddWithValue("?", TextBoxInvoiceNumber.Text)
            VoidCommand.Parameters.AddWithValue("?", TextBoxSalesDate.Text)

            Dim R As Integer
            For R = 0 To ds.Tables("VoidSalesItems").Rows.Count - 1
                ' Each item appends one Exec with seven "?" marks. TransactionType and ReceiveType
                ' are fixed literals in the text, not parameters.
                UndoSqlText = UndoSqlText + " Exec spInventoryStockRemain @TransactionType='" + "Receive" + "',@ItemCode=?,@qty=?,@ReceiveDate=?,@CostPrice=?,@ExpireDate=?,@Batch=?,@ReceiveType='" + "V" + "', @EntryBy=?;"
                VoidCommand.Parameters.AddWithValue("?", ds.Tables("VoidSalesItems").Rows(R)("ITEM_CODE"))
                VoidCommand.Parameters.AddWithValue("?", ds.Tables("VoidSalesItems").Rows(R)("QTY"))
                VoidCommand.Parameters.AddWithValue("?", ds.Tables("VoidSalesItems").Rows(R)("ReceiveDate"))
                VoidCommand.Parameters.AddWithValue("?", ds.Tables("VoidSalesItems").Rows(R)("CostAmount"))
                VoidCommand.Parameters.AddWithValue("?", ds.Tables("VoidSalesItems").Rows(R)("ExpireDate"))
                VoidCommand.Parameters.AddWithValue("?", ds.Tables("VoidSalesItems").Rows(R)("Batch"))
                ' EntryBy receives at most the first 10 characters of UserName.
                VoidCommand.Parameters.AddWithValue("?", Mid(UserName, 1, 10))
            Next

            VoidSqlText = "UPDATE SALES SET SALES_STATUS = 'V', REMARKS=?, ENTRY_BY=?" + " WHERE  INVOICE_NUMBER = ? AND SALES_DATE = ?; " + "Exec spUpdateStock;" + UndoSqlText

        End If

        ' With an Unvoid caption the handler returns here without running any command.
        If ButtonVoid.Text = "Unvoid" Or ButtonVoid.Text = "আনভয়েড" Then
            Exit Sub
        End If

        VoidCommand.CommandType = CommandType.Text
        ' The whole batch, the update plus every stock call, runs in one ExecuteNonQuery.
        VoidCommand.CommandText = VoidSqlText
        ' The connection is opened only around the execute and closed on both the error path and
        ' the success path.
        Conn.Open()
        Dim RowsAffected As Integer
        Try
            RowsAffected = VoidCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' On failure the message is shown and the grid and textboxes are left as they were.
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        TextBoxRemarks.Text = ""
        ' Reloading the list makes the voided sale show status "V".
        FillRecords()
    End Sub

    ''' <summary>
    ''' The parameter hides the shared SystemLanguage inside this method. "BN" selects Bengali
    ''' captions and larger label fonts, and any other value selects English.
    ''' </summary>
    Private Sub LanguageSettings(ByVal SystemLanguage As String)
        If SystemLanguage = "BN" Then
            LabelDateFrom.Text = "তারিখ হতে"
            LabelDateTo.Text = "তারিখ পর্যন্ত"
            GroupBoxSearch.Text = "খোঁজ"

            LabelInvoiceNumber.Text = "ইনভয়েস নং"
            LabelSalesDate.Text = "বিক্রি তারিখ"

            LabelRemarks.Text = "মন্তব্য"

            ButtonEditSale.Text = "বিক্রি পরিবর্তন"
            ButtonVoid.Text = "ভয়েড"


            INVOICE_NUMBER.HeaderText = "ইনভয়েস নং"
            SALES_DATE.HeaderText = "বিক্রি তারিখ"
            SALES_STATUS.HeaderText = "বিক্রি অবস্থা"
            SALES_PERSON.HeaderText = "বিক্রিকারী"
            VAT.HeaderText = "ভ্যাট"
            SERVICE_CHARGE.HeaderText = "সার্ভিস চার্জ"
            DISCOUNT_AMOUNT.HeaderText = "ডিস্কাউন্ট"
            CustomerDiscountAmount.HeaderText = "বিশেষ ডিস্কাউন্ট"
            TOTAL_AMOUNT.HeaderText = "মোট পরিমাণ"
            AMOUNT_GIVEN.HeaderText = "প্রদত্ত অর্থ"
            ENTRY_ON.HeaderText = "সম্পাদনের সময়"
            ENTRY_BY.HeaderText = "সম্পাদনকারী"
            REMARKS.HeaderText = "মন্তব্য"

            ButtonVoid.Text = "ভয়েড"

            ' Only labels placed directly on the form are enlarged, not those inside group boxes.
            ' Each call adds another 3 units, and Shown calls this once.
            For Each lbl As Label In Me.Controls.OfType(Of Label)()
                lbl.Font = New Font(lbl.Font.Name, lbl.Font.Size + 3, _
                    lbl.Font.Style, lbl.Font.Unit)

            Next
        Else
            LabelDateFrom.Text = "Date From"
            LabelDateTo.Text = "Date To"
            ' This overwrites the "Search by - ..." caption set on Load, because Shown runs after
            ' Load.
            GroupBoxSearch.Text = "Search"
            LabelInvoiceNumber.Text = "Invoice #"
            LabelSalesDate.Text = "Sales Date"
            LabelRemarks.Text = "Remarks"

            ButtonEditSale.Text = "&Edit Sale"
            ButtonVoid.Text = "&Void"

            INVOICE_NUMBER.HeaderText = "Invoice Number"
            SALES_DATE.HeaderText = "Sales Date"
            SALES_STATUS.HeaderText = "Sales Status"
            SALES_PERSON.HeaderText = "Sales Person"
            VAT.HeaderText = "VAT"
            SERVICE_CHARGE.HeaderText = "Service Charge"
            DISCOUNT_AMOUNT.HeaderText = "Discount"
            CustomerDiscountAmount.HeaderText = "Special Discount"
            TOTAL_AMOUNT.HeaderText = "Total Amount"
            AMOUNT_GIVEN.HeaderText = "Amount Given"
            ENTRY_ON.HeaderText = "Entry On"
            ENTRY_BY.HeaderText = "Entry By"

            REMARKS.HeaderText = "Remarks"
            ' This replaces the "&Void" caption set above, so the final caption is exactly "Void",
            ' the value ButtonVoid_Click tests for.
            ButtonVoid.Text = "Void"

        End If
    End Sub

    ''' <summary>
    ''' Runs after Load, so these captions override those set during Load.
    ''' </summary>
    Private Sub FilterInventoryManagement_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        LanguageSettings(SystemLanguage)
    End Sub

    ''' <summary>
    ''' Reloads the list for the dates currently in the two pickers.
    ''' </summary>
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        FillRecords()
    End Sub
End Class
