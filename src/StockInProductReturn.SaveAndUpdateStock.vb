Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockInProductReturn
    Inherits Form

    ''' <summary>
    ''' Saving runs in two passes over DataGridView2: the first pass checks every line and stops at
    ''' the first bad one, and only after the user confirms does the second pass write each line. So
    ''' a line can fail validation without any line having been written yet.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim st As String
        Dim RecordsAffectedNumber As Integer

        ' One command object is reused for every line. Its text and parameters are replaced inside
        ' the second loop before each execution.
        Dim cmdTemp As New OleDbCommand(SqlText, Conn)

        ' SingleQuoteReplace runs on the form's controls before any grid values are copied into
        ' the text boxes.
        SingleQuoteReplace(Me)

        ' Each line is loaded into the text boxes because NotValidData reads only those boxes. A
        ' failing line is left selected so the user can see which one stopped the save.
        For ThisRow As Integer = 0 To DataGridView2.Rows.Count - 1
            DataGridView2.Rows(ThisRow).Selected = False
            txtProductCode.Text = DataGridView2.Item("RETURN_ITEM_CODE", ThisRow).Value
            TextBoxProductName.Text = DataGridView2.Item("RETURN_PRODUCT_NAME", ThisRow).Value
            TextBoxSaleDate.Text = DataGridView2.Item("RETURN_SALES_DATE", ThisRow).FormattedValue
            TextBoxSalePrice.Text = DataGridView2.Item("RETURN_UNIT_PRICE", ThisRow).Value
            TextBoxQuantity.Text = DataGridView2.Item("RETURN_SALE_QUANTITY", ThisRow).Value
            TextBoxDiscount.Text = DataGridView2.Item("RETURN_DISCOUNT_AMOUNT", ThisRow).Value
            TextBoxQuantityReturn.Text = DataGridView2.Item("RETURN_QUNTITY", ThisRow).Value
            TextBoxInvoiceNumber.Text = DataGridView2.Item("RETURN_INVOICE_NUMBER", ThisRow).Value
            TextBoxReturnAmount.Text = DataGridView2.Item("RETURN_AMOUNT", ThisRow).Value
            ' Val turns an empty or non-numeric cash cell into 0. The box therefore always holds a
            ' number before the cash checks compare it.
            TextBoxReturnAmountCash.Text = Val(DataGridView2.Item("ReturnAmountCash", ThisRow).Value)

            TextBoxBatch.Text = DataGridView2.Item("RETURN_BATCH", ThisRow).Value

            If NotValidData() Then
                DataGridView2.Rows(ThisRow).Selected = True
                Exit Sub
            Else
                ' A product counts as already returned when STOCK_IN_PRODUCT_RETURN has a row with
                ' the same product code and sale date. The sale date text comes from the grid's
                ' formatted value and is parsed back with CDate in the current culture.
                If Not NoRecordExists("STOCK_IN_PRODUCT_RETURN", "PRODUCT_CODE", txtProductCode.Text, "SALE_DATE", CDate(TextBoxSaleDate.Text)) Then
                    DataGridView2.Rows(ThisRow).Selected = True
                    MessageBox.Show("Product already returned.")
                    Exit Sub
                End If
            End If

        Next


        ' Declining here leaves the database untouched, because the first loop only validates.
        If MessageBox.Show("Do you want to return?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If


        ' The second pass re-reads each line, this time stripping thousands separators. Val stops
        ' at the first comma, so Val("1,250") gives 1, while Val("1250") gives 1250.
        For ThisRow As Integer = 0 To DataGridView2.Rows.Count - 1
            txtProductCode.Text = DataGridView2.Item("RETURN_ITEM_CODE", ThisRow).Value
            TextBoxProductName.Text = DataGridView2.Item("RETURN_PRODUCT_NAME", ThisRow).Value
            TextBoxSaleDate.Text = DataGridView2.Item("RETURN_SALES_DATE", ThisRow).FormattedValue
            TextBoxSalePrice.Text = DataGridView2.Item("RETURN_UNIT_PRICE", ThisRow).Value.ToString().Replace(",", "")
            TextBoxQuantity.Text = DataGridView2.Item("RETURN_SALE_QUANTITY", ThisRow).Value.ToString().Replace(",", "")
            TextBoxDiscount.Text = DataGridView2.Item("RETURN_DISCOUNT_AMOUNT", ThisRow).Value.ToString().Replace(",", "")
            TextBoxQuantityReturn.Text = DataGridView2.Item("RETURN_QUNTITY", ThisRow).Value.ToString().Replace(",", "")
            TextBoxInvoiceNumber.Text = DataGridView2.Item("RETURN_INVOICE_NUMBER", ThisRow).Value
            TextBoxReturnAmount.Text = DataGridView2.Item("RETURN_AMOUNT", ThisRow).Value.ToString().Replace(",", "")
            TextBoxReturnAmountCash.Text = Val(DataGridView2.Item("ReturnAmountCash", ThisRow).Value.ToString().Replace(",", ""))
            TextBoxCostAmount.Text = Val(DataGridView2.Item("RETURN_CostAmount", ThisRow).Value)
            ' The receive and expire dates are assigned straight from the grid cells. Those cells
            ' were copied from the sale rows when the line was picked.
            DateTimePickerReceiveDate.Value = DataGridView2.Item("RETURN_ReceiveDate", ThisRow).Value
            DateTimePickerExpireDate.Value = DataGridView2.Item("RETURN_ExpireDate", ThisRow).Value
            TextBoxBatch.Text = DataGridView2.Item("RETURN_BATCH", ThisRow).Value
            ' The cost of goods sold is the returned quantity times the CostAmount of the first
            ' matching sales_items row, with a null counting as 0. For example, returning 3 items
            ' with a CostAmount of 40 gives 120. The invoice, sale date and item code are placed
            ' into this lookup as text.
            CostofGoodsSold = Val(TextBoxQuantityReturn.Text) * Val(GetSingleData("sales_items", "CostAmount", "select top 1 coalesce(CostAmount,0) as CostAmount from sales_items " &
            "Where INVOICE_NUMBER='" & TextBoxInvoiceNumber.Text & "' and SALES_DATE='" & TextBoxSaleDate.Text &
             "' and ITEM_CODE='" & txtProductCode.Text & "'"))

            ' The command text is three statements sent as one batch: the return record, the
            ' stock-in-hand increase, and the spInventoryStockRemain receive.
            st = "INSERT INTO [STOCK_IN_PRODUCT_RETURN] ([PRODUCT_CODE],[SALE_DATE],[SALE_PRICE],[RETURN_DATE],[ENTRY_BY],[REMARKS],[QUANTITY],[SaleInvoiceNo],[ReturnAmount],[ReturnAmountCash],[COST_PRICE],[BATCH])VALUES(?,?,?,?,?,?,?,?,?,?,?,?)"


            ' The product's stock in hand grows by the returned quantity.
            st = st & "; update Product set PRODUCT_STOCK_IN_HAND=PRODUCT_STOCK_IN_HAND+? Where PRODUCT_CODE =?;"

            ' The returned items re-enter inventory as a 'Receive' of type 'SR', carrying the
            ' original receive date, cost, expire date and batch.
            st = st & " Exec spInventoryStockRemain @TransactionType='Receive',@ItemCode=?,@qty=?,@ReceiveDate=?,@CostPrice=?,@ExpireDate=?,@Batch=?,@ReceiveType='SR', @EntryBy=?;"
            cmdTemp.CommandType = CommandType.Text
            cmdTemp.CommandText = st
            ' OleDb binds "?" markers by position, not by name. The 21 values below must stay in
            ' statement order: 12 for the INSERT, 2 for the UPDATE (quantity, then product code)
            ' and 7 for the Exec.
            cmdTemp.Parameters.Clear()
            cmdTemp.Parameters.AddWithValue("?", txtProductCode.Text)
            cmdTemp.Parameters.AddWithValue("?", TextBoxSaleDate.Text)
            cmdTemp.Parameters.AddWithValue("?", Val(TextBoxSalePrice.Text))
            ' RETURN_DATE takes EntryOn, which ReadRecordToDelete also overwrites when a row
            ' header of the return list is clicked.
            cmdTemp.Parameters.AddWithValue("?", EntryOn)
            cmdTemp.Parameters.AddWithValue("?", UserName)
            cmdTemp.Parameters.AddWithValue("?", TextBoxRemarks.Text)
            cmdTemp.Parameters.AddWithValue("?", Val(TextBoxQuantityReturn.Text))
            cmdTemp.Parameters.AddWithValue("?", TextBoxInvoiceNumber.Text)
            cmdTemp.Parameters.AddWithValue("?", Val(TextBoxReturnAmount.Text))
            cmdTemp.Parameters.AddWithValue("?", Val(TextBoxReturnAmountCash.Text))
            cmdTemp.Parameters.AddWithValue("?", Val(TextBoxCostAmount.Text))
            cmdTemp.Parameters.AddWithValue("?", TextBoxBatch.Text)
            cmdTemp.Parameters.AddWithValue("?", Val(TextBoxQuantityReturn.Text))
            cmdTemp.Parameters.AddWithValue("?", txtProductCode.Text)
            cmdTemp.Parameters.AddWithValue("?", txtProductCode.Text)
            cmdTemp.Parameters.AddWithValue("?", Val(TextBoxQuantityReturn.Text))
            cmdTemp.Parameters.AddWithValue("?", DateTimePickerReceiveDate.Value)
            cmdTemp.Parameters.AddWithValue("?", Val(TextBoxCostAmount.Text))
            ' Only the date part of the expire date is sent, so its time of day is dropped.
            cmdTemp.Parameters.AddWithValue("?", DateTimePickerExpireDate.Value.Date)
            cmdTemp.Parameters.AddWithValue("?", TextBoxBatch.Text)
            ' EntryBy receives at most the first 10 characters of the user name.
            cmdTemp.Parameters.AddWithValue("?", Mid(UserName, 1, 10))
            ' The connection is opened for each line and closed on both the success and the
            ' failure path before the next line.
            Conn.Open()

            Try
                ' Each line is executed separately. If one fails, the lines before it stay written
                ' and the lines after it are never executed.
                RecordsAffectedNumber = cmdTemp.ExecuteNonQuery()

            Catch myerror As Exception
                Conn.Close()
                MessageBox.Show(myerror.Message, belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                UpdateInvoiceDueAmount(TextBoxInvoiceNumber.Text, TextBoxSaleDate.Text)
                txtProductCode.Text = ""
                TextBoxSaleDate.Text = ""
                TextBoxSalePrice.Text = ""
                TextBoxRemarks.Text = ""
                DataGridView2.Rows.Clear()
                displaydata()
                Exit Sub
            End Try

            Conn.Close()
            ' The invoice's due amount is recalculated after every written line, using that line's
            ' invoice number and sale date.
            UpdateInvoiceDueAmount(TextBoxInvoiceNumber.Text, TextBoxSaleDate.Text)
            ' The form's caption decides whether it was opened from the sale screen. In that case
            ' each returned line is also recorded in the shared return arrays at index
            ' NumberOfProductReturned.
            If Me.Text = "Product return in sale" Then
                Try
                    ReturnProductName(NumberOfProductReturned) = txtProductCode.Text
                    ReturnProductSaleDate(NumberOfProductReturned) = TextBoxSaleDate.Text
                    ReturnProductReturnDate(NumberOfProductReturned) = EntryOn
                    ReturnProductPrice(NumberOfProductReturned) = TextBoxSalePrice.Text
                    ReturnProductEntryOn(NumberOfProductReturned) = EntryOn
                    ReturnAmount(NumberOfProductReturned) = Val(TextBoxReturnAmount.Text)
                    ReturnAmount_Cash(NumberOfProductReturned) = Val(TextBoxReturnAmountCash.Text)

                    ' Text boxes are multiplied through implicit conversion: returned quantity
                    ' times sale price, minus the sold line's discount. For example, 2 × 50 − 10
                    ' adds 90 to TotalReturnAmount.
                    TotalReturnAmount += (TextBoxQuantityReturn.Text * TextBoxSalePrice.Text) - TextBoxDiscount.Text
                    TextBoxProductReturnAmountGlobal.Text = TotalReturnAmount

                    ' The counter moves to the next free slot of the return arrays, so the next
                    ' returned line does not overwrite this one.
                    NumberOfProductReturned = NumberOfProductReturned + 1
                    Me.Close()

                Catch exception As Exception
                    MessageBox.Show(exception.Message)
                End Try
            End If

            ' SearchValue is left holding the product code of the last line processed.
            SearchValue = txtProductCode.Text

        Next
        ' Once all lines are written, the stock status is refreshed, the pending grid emptied, the
        ' saved returns reloaded and the input boxes cleared.
        updateStock()
        DataGridView2.Rows.Clear()
        displaydata()
        MessageBox.Show("Product Returned.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

        txtProductCode.Text = ""
        TextBoxProductName.Text = ""
        TextBoxSaleDate.Text = ""
        TextBoxSalePrice.Text = ""
        TextBoxRemarks.Text = ""
        TextBoxQuantity.Text = ""
        TextBoxDiscount.Text = ""
    End Sub


    ''' <summary>
    ''' Runs spStockStatus through the shared adapter into a local DataSet, which is disposed at
    ''' once. This form keeps none of the returned rows.
    ''' </summary>
    Private Sub updateStock()
        Dim ds As New DataSet

        da.SelectCommand = New OleDbCommand("exec spStockStatus", Conn)

        If Not ds.Tables("spStockStatus") Is Nothing Then ds.Tables("spStockStatus").Clear()
        da.Fill(ds, "spStockStatus")
        ds.Dispose()

    End Sub

    ''' <summary>
    ''' The checks run in order, and the first one that fails shows its own message and returns
    ''' True. The method reads only the text boxes, so the caller must fill them from the grid line
    ''' first.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' An empty or blank product code is rejected before any number is looked at.
        If Trim(txtProductCode.Text) = "" Then
            MessageBox.Show("Select Product", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Exit Function
        End If

        ' A returned quantity that is not numeric, or that evaluates to 0, is rejected. For
        ' example, "abc" and "0" both fail here.
        If Not IsNumeric(TextBoxQuantityReturn.Text) Or Val(TextBoxQuantityReturn.Text) = 0 Then
            MessageBox.Show("Provide proper quantity", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Exit Function
        End If
        ' A return cannot exceed the quantity sold on that line. Selling 3 and returning 4 fails,
        ' while returning 3 passes.
        If Val(TextBoxQuantityReturn.Text) > Val(TextBoxQuantity.Text) Then
            MessageBox.Show("Provide proper quantity", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Exit Function
        End If

        ' Commas are removed before Val so that grouped amounts compare correctly. For example,
        ' cash "1,200" against a return of "1,000" is rejected.
        If Val(TextBoxReturnAmountCash.Text.Replace(",", "")) > Val(TextBoxReturnAmount.Text.Replace(",", "")) Then
            MessageBox.Show("Cash Amount can not be more the return amount.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Exit Function
        End If


        ' The lookup adds the sale's CASH_AMOUNT to the sum of 'Cash' PaymentAdjustment rows for
        ' the same invoice and sale date. A missing sale or a missing adjustment counts as 0.
        If Val(TextBoxReturnAmountCash.Text.Replace(",", "") > Val(GetSingleData("Temp", "CashReceive", "select coalesce((select coalesce(CASH_AMOUNT,0) from SALES Where INVOICE_NUMBER ='" & TextBoxInvoiceNumber.Text & "' and SALES_DATE='" & TextBoxSaleDate.Text & "'),0)+coalesce((select coalesce(sum(PaymentAmount),0) from PaymentAdjustment Where AdjustmentType='Cash' and InvoiceNumber='" & TextBoxInvoiceNumber.Text & "' and SalesDate='" & TextBoxSaleDate.Text & "'),0) as CashReceive"))) <> 0 Then
            MessageBox.Show("Invalid Cash Amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Exit Function
        End If

        NotValidData = False

    End Function

    ''' <summary>
    ''' Fills the shared DataSet table PRODUCT_SALE from the given query, then copies its rows one
    ''' by one into DataGridView1. Clearing the table first keeps rows from an earlier load from
    ''' piling up.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)

        cmdSelect = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmdSelect
        If Not ds.Tables("PRODUCT_SALE") Is Nothing Then ds.Tables("PRODUCT_SALE").Clear()
        da.Fill(ds, "PRODUCT_SALE")
        DataGridView1.Rows.Clear()

        Dim dtTemp As DataTable = ds.Tables("PRODUCT_SALE")

        ' R follows i one for one, because each source row adds exactly one grid row.
        Dim R As Integer = 0
        For i As Integer = 0 To dtTemp.Rows.Count - 1
            DataGridView1.Rows.Add()
            DataGridView1.Item("ITEM_CODE", R).Value = dtTemp.Rows(i)("ITEM_CODE")
            DataGridView1.Item("SALES_DATE", R).Value = dtTemp.Rows(i)("SALES_DATE")
            DataGridView1.Item("INVOICE_NUMBER", R).Value = dtTemp.Rows(i)("INVOICE_NUMBER")

            ' The inventory due is fetched again per row with its own query, passing the row's
            ' invoice number and sale date as text. This costs one extra round trip for each sale
            ' line shown.
            SqlText = "SELECT coalesce(dbo.fnGetInventoryDue ('" & dtTemp.Rows(i)("INVOICE_NUMBER") & "','" & dtTemp.Rows(i)("SALES_DATE") & "',''),0) as InventoryDue"
            DataGridView1.Item("InventoryDue", R).Value = GetSingleData("SALES", "InventoryDue", SqlText)


            DataGridView1.Item("PRODUCT_NAME", R).Value = dtTemp.Rows(i)("PRODUCT_NAME")
            DataGridView1.Item("SALE_AMOUNT", R).Value = dtTemp.Rows(i)("SALE_AMOUNT")
            DataGridView1.Item("DISCOUNT_AMOUNT", R).Value = dtTemp.Rows(i)("DISCOUNT_AMOUNT")
            DataGridView1.Item("DISCOUNT_P", R).Value = dtTemp.Rows(i)("DISCOUNT")
            DataGridView1.Item("SALES_PERSON", R).Value = dtTemp.Rows(i)("SALES_PERSON")
            DataGridView1.Item("Quantity", R).Value = dtTemp.Rows(i)("Qty")
            DataGridView1.Item("UNIT_PRICE", R).Value = dtTemp.Rows(i)("UNIT_PRICE")
            DataGridView1.Item("CustomerName", R).Value = dtTemp.Rows(i)("CustomerName")
            DataGridView1.Item("TrackNumber", R).Value = dtTemp.Rows(i)("TrackNumber")
            DataGridView1.Item("CostAmount", R).Value = dtTemp.Rows(i)("CostAmount")
            DataGridView1.Item("ReceiveDate", R).Value = dtTemp.Rows(i)("ReceiveDate")
            DataGridView1.Item("ExpireDate", R).Value = dtTemp.Rows(i)("ExpireDate")
            DataGridView1.Item("BATCH", R).Value = dtTemp.Rows(i)("BATCH")

            ' Lines whose inventory due evaluates to 0 are tinted light green, and all others are
            ' white. An empty or null due also counts as 0 here.
            If Val(DataGridView1.Item("InventoryDue", R).Value) = 0 Then
                DataGridView1.Rows(R).DefaultCellStyle.BackColor = Color.LightGreen
            Else
                DataGridView1.Rows(R).DefaultCellStyle.BackColor = Color.White
            End If

            R += 1
        Next
        dtTemp = Nothing

    End Sub

    Private Sub LoadDataFromGrid()

        Dim R As Integer = DataGridView1.CurrentRow.Index
        With DataGridView1
        End With

    End Sub

    ''' <summary>
    ''' Double-clicking a sale line's row header copies it into DataGridView2 as a pending return.
    ''' Any error is shown as a message rather than thrown.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        Dim i As Integer = 0
        Dim R As DataGridViewCell
        Try
            R = DataGridView1.CurrentCell
            ' A row without an item code is ignored.
            If IsDBNull(DataGridView1.Item("ITEM_CODE", R.RowIndex).Value) Then
            Else
                Dim R1 As Integer

                ' A sale line is identified by item code, sale date and invoice number together.
                ' If the same three values are already pending, nothing is added.
                For i = 0 To DataGridView2.Rows.Count - 1
                    If DataGridView2.Item("RETURN_ITEM_CODE", i).Value = DataGridView1.Item("ITEM_CODE", R.RowIndex).Value And DataGridView2.Item("RETURN_SALES_DATE", i).Value = DataGridView1.Item("SALES_DATE", R.RowIndex).Value And DataGridView2.Item("RETURN_INVOICE_NUMBER", i).Value = DataGridView1.Item("INVOICE_NUMBER", R.RowIndex).Value Then
                        MessageBox.Show("Item already selected.")
                        Exit Sub
                    End If
                Next

                ' The new row's index equals the row count taken before Add, because rows are
                ' appended at the end.
                R1 = DataGridView2.Rows.Count
                DataGridView2.Rows.Add()
                DataGridView2.Item("TrackNo", R1).Value = DataGridView1.Item("TrackNumber", R.RowIndex).Value
                DataGridView2.Item("RETURN_ITEM_CODE", R1).Value = DataGridView1.Item("ITEM_CODE", R.RowIndex).Value
                DataGridView2.Item("RETURN_PRODUCT_NAME", R1).Value = DataGridView1.Item("PRODUCT_NAME", R.RowIndex).Value
                ' The sale date is stored as its formatted display text. btnSave_Click later
                ' parses it with CDate and uses it as text in SQL.
                DataGridView2.Item("RETURN_SALES_DATE", R1).Value = DataGridView1.Item("SALES_DATE", R.RowIndex).FormattedValue
                DataGridView2.Item("RETURN_INVOICE_NUMBER", R1).Value = DataGridView1.Item("INVOICE_NUMBER", R.RowIndex).Value
                DataGridView2.Item("RETURN_UNIT_PRICE", R1).Value = DataGridView1.Item("UNIT_PRICE", R.RowIndex).Value
                ' A new return line starts with quantity 1, a return amount equal to one unit
                ' price and no cash refund. The user edits these cells before saving.
                DataGridView2.Item("RETURN_AMOUNT", R1).Value = DataGridView1.Item("UNIT_PRICE", R.RowIndex).Value
                DataGridView2.Item("ReturnAmountCash", R1).Value = 0
                DataGridView2.Item("RETURN_SALE_QUANTITY", R1).Value = DataGridView1.Item("Quantity", R.RowIndex).Value
                DataGridView2.Item("RETURN_DISCOUNT_AMOUNT", R1).Value = DataGridView1.Item("DISCOUNT_AMOUNT", R.RowIndex).Value
                DataGridView2.Item("RETURN_DISCOUNT_P", R1).Value = DataGridView1.Item("DISCOUNT_P", R.RowIndex).Value
                DataGridView2.Item("RETURN_CostAmount", R1).Value = DataGridView1.Item("CostAmount", R.RowIndex).Value
                DataGridView2.Item("RETURN_ReceiveDate", R1).Value = DataGridView1.Item("ReceiveDate", R.RowIndex).Value
                DataGridView2.Item("RETURN_ExpireDate", R1).Value = DataGridView1.Item("ExpireDate", R.RowIndex).Value


                DataGridView2.Item("RETURN_QUNTITY", R1).Value = 1
                DataGridView2.Item("RETURN_BATCH", R1).Value = DataGridView1.Item("BATCH", R.RowIndex).Value

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message())
        End Try
    End Sub


    ''' <summary>
    ''' The save button text turns red while the button has focus or the mouse is over it, and back
    ''' to black when either ends.
    ''' </summary>
    Private Sub btnSave_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.GotFocus

        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.LostFocus

        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseHover

        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave

        btnSave.ForeColor = Color.Black
    End Sub


    ''' <summary>
    ''' Reloads the list of saved returns.
    ''' </summary>
    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click
        displaydata()
    End Sub
    ''' <summary>
    ''' Clicking a row header records that row's values. UserDeletedRow depends on them, so the
    ''' click must happen before the user deletes the row.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewMaterialReceive.RowHeaderMouseClick
        ReadRecordToDelete(DataGridViewMaterialReceive.CurrentRow.Index)
    End Sub
    ' Reads the values deleteRecord matches the return on from row R.
    Private Sub ReadRecordToDelete(ByVal R As Integer)
        With DataGridViewMaterialReceive
            ItemName = .Item(.Columns.Item("PRODUCT_CODE").Index, R).Value
            saleDate = .Item(.Columns.Item("SALE_DATE").Index, R).FormattedValue
            price = .Item(.Columns.Item("SALE_PRICE").Index, R).Value
            ReturnDate = .Item(.Columns.Item("RETURN_DATE").Index, R).FormattedValue
            EntryOn = .Item(.Columns.Item("ENTRY_ON").Index, R).FormattedValue
            ReturnQuantity = .Item(.Columns.Item("ReturnQty").Index, R).Value
            ReturnAmt = .Item(.Columns.Item("SaleReturnAmount").Index, R).Value
            ReturnAmtCash = .Item(.Columns.Item("SaleReturnAmountCash").Index, R).Value
            InvoiceNumber = .Item(.Columns.Item("SaleInvoiceNo").Index, R).Value
            ItemBatch = .Item(.Columns.Item("BatchNo").Index, R).Value
        End With

    End Sub
    ''' <summary>
    ''' When bDeleteRecords is set, deleteRecord is called with the quantity read by the last
    ''' row-header click, and only when that quantity is above 0. Otherwise the list is reloaded,
    ''' which brings the deleted row back.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles DataGridViewMaterialReceive.UserDeletedRow
        If bDeleteRecords = True Then
            If ReturnQuantity > 0 Then deleteRecord(ReturnQuantity)
        Else
            displaydata()
        End If

    End Sub

End Class
