Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockOutProductPartyReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens maximised and points the shared search grid at the received-items list, so typing in
    ''' the search box works before any grid is clicked.
    ''' </summary>
    Private Sub StockOutProductPartyReturn_Load(sender As Object, e As EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized
        dgv = DataGridView1
        TextBoxReturnBy.Text = UserName
        ' The union adds a blank row, so the supplier list can be left empty to mean no supplier
        ' filter.
        da.SelectCommand = New OleDbCommand("select '' as PARTY_NAME union select PARTY_NAME from PARTY", Conn)
        ' The table is emptied first because Fill would otherwise append to the previous list.
        If ds.Tables("ReturnSupplier") IsNot Nothing Then ds.Tables("ReturnSupplier").Clear()
        da.Fill(ds, "ReturnSupplier")
        PopulateComboV2(ComboBoxSupplierName, ds.Tables("ReturnSupplier"), "PARTY_NAME", "PARTY_NAME")
        ' Loads the saved returns into DataGridViewMaterialReceive with the current filters.
        displaydata()
    End Sub

    ''' <summary>
    ''' The items received from the supplier (and of the invoice, when given) from the date to the
    ''' date, to pick the ones going back (a double-click on the row).
    ''' </summary>
    Private Sub ButtonShowReceive_Click(sender As Object, e As EventArgs) Handles ButtonShowReceive.Click
        ' Each bound is the date part of one picker joined to the clock time of another, then
        ' converted back to a Date. Supplier and invoice are appended only when filled, in the
        ' same order as their conditions in the query below.
        Dim Values As New List(Of Object) From {CDate(DateTimePickerSaleDateFrom.Value.Date & " " & DateTimePickerSaleTimeFrom.Value.ToLongTimeString), CDate(DateTimePickerSaleDateTo.Value.Date & " " & DateTimePickerSaleTimeTo.Value.ToLongTimeString)}
        If Trim(ComboBoxSupplierName.Text) <> "" Then Values.Add(ComboBoxSupplierName.Text)
        If Trim(TextBoxSearchInvoiceNo.Text) <> "" Then Values.Add(TextBoxSearchInvoiceNo.Text)
        ' NetUnitCost falls back to PRICE and a missing batch to '1'. The list is passed as an
        ' Object array, so it binds as the whole ParamArray and its values line up with the ?
        ' markers.
        LoadDataP("select r.PRODUCT_CODE, p.PRODUCT_NAME, r.CHALLAN_NUMBER, r.SUPPLIER, s.PARTY_NAME as SUPPLIER_NAME, r.RECEIVE_DATE, r.QUANTITY, coalesce(r.NetUnitCost, r.PRICE) as NetUnitCost, r.VAT, r.ExpireDate, r.UnitSalePrice, coalesce(r.BATCH,'1') as Batch " &
                  "from STOCK_IN_PRODUCT_RECEIVE r left join PRODUCT p on p.PRODUCT_CODE = r.PRODUCT_CODE left join PARTY s on s.PARTY_CODE = r.SUPPLIER " &
                  "where r.RECEIVE_DATE between ? and ?" &
                  If(Trim(ComboBoxSupplierName.Text) = "", "", " and s.PARTY_NAME = ?") &
                  If(Trim(TextBoxSearchInvoiceNo.Text) = "", "", " and r.CHALLAN_NUMBER = ?") & " order by r.RECEIVE_DATE", Values.ToArray())
    End Sub

    ''' <summary>
    ''' LoadDataP for a query whose ? markers take Values in order.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String, ByVal ParamArray Values() As Object)
        cmd = New OleDbCommand(SqlText, Conn)
        For Each Value As Object In Values
            ' OLE DB binds each ? by position, so the names given here have no effect.
            cmd.Parameters.AddWithValue("?", Value)
        Next
        da.SelectCommand = cmd
        If ds.Tables("PRODUCT") IsNot Nothing Then ds.Tables("PRODUCT").Clear()
        da.Fill(ds, "PRODUCT")
        ' Rows.Add returns the new row's index, which the assignments below use.
        DataGridView1.Rows.Clear()
        For Each Row As DataRow In ds.Tables("PRODUCT").Rows
            Dim r As Integer = DataGridView1.Rows.Add()
            DataGridView1.Item("RECEIVED_PRODUCT_CODE", r).Value = Row("PRODUCT_CODE")
            DataGridView1.Item("RECEIVED_PRODUCT_NAME", r).Value = Row("PRODUCT_NAME")
            DataGridView1.Item("RECEIVED_CHALLAN_NUMBER", r).Value = Row("CHALLAN_NUMBER")
            DataGridView1.Item("RECEIVED_SUPPLIER", r).Value = Row("SUPPLIER")
            DataGridView1.Item("RECEIVED_SUPPLIER_NAME", r).Value = Row("SUPPLIER_NAME")
            DataGridView1.Item("RECEIVED_DATE", r).Value = Row("RECEIVE_DATE")
            DataGridView1.Item("RECEIVED_QUANTITY", r).Value = Row("QUANTITY")
            DataGridView1.Item("RECEIVED_PRICE", r).Value = Row("NetUnitCost")
            DataGridView1.Item("RECEIVED_VAT", r).Value = Row("VAT")
            DataGridView1.Item("RECEIVED_ExpireDate", r).Value = Row("ExpireDate")
            DataGridView1.Item("RECEIVED_UnitSalePrice", r).Value = Row("UnitSalePrice")
            DataGridView1.Item("BatchNo", r).Value = Row("Batch")
        Next
    End Sub

    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        ' The search box filters whichever grid dgv points at.
        dgv = DataGridView1
    End Sub

    ''' <summary>The clicked column is the one searched; the row's item is shown in the boxes.</summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick, DataGridView1.CellContentClick
        ' Header clicks report -1 for the row or column and are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        dgv = DataGridView1
        ' col is the column that TextBoxSearchValue_TextChanged filters on.
        col = e.ColumnIndex
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        With DataGridView1.Rows(e.RowIndex)
            txtProductCode.Text = .Cells("RECEIVED_PRODUCT_CODE").Value & ""
            TextBoxProductName.Text = .Cells("RECEIVED_PRODUCT_NAME").Value & ""
            TextBoxInvoiceNumber.Text = .Cells("RECEIVED_CHALLAN_NUMBER").Value & ""
            TextBoxSupplier.Text = .Cells("RECEIVED_SUPPLIER_NAME").Value & ""
            TextBoxQuantity.Text = .Cells("RECEIVED_QUANTITY").Value & ""
            TextBoxSalePrice.Text = .Cells("RECEIVED_UnitSalePrice").Value & ""
            TextBoxVAT.Text = .Cells("RECEIVED_VAT").Value & ""
            TextBoxCostAmount.Text = .Cells("RECEIVED_PRICE").Value & ""
            ' FormattedValue gives the date as the grid displays it rather than the raw value.
            TextBoxReceivedDate.Text = .Cells("RECEIVED_DATE").FormattedValue & ""
            TextBoxBatch.Text = .Cells("BatchNo").Value & ""
            ' A missing or non-date expiry leaves the picker at its previous value.
            If IsDate(.Cells("RECEIVED_ExpireDate").Value) Then DateTimePickerExpireDate.Value = CDate(.Cells("RECEIVED_ExpireDate").Value)
        End With
    End Sub

    ''' <summary>Shows only the rows of the chosen list whose clicked column holds the typed text.</summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        If dgv Is Nothing Then dgv = DataGridView1
        ' Both sides are upper-cased, so the match ignores case, and the stars make it a substring
        ' match. For example, "ab" becomes "*AB*", which matches "xAbc". A typed "[" is wrapped as
        ' "[[]" so Like reads it as a literal character.
        SearchValue = "*" & TextBoxSearchValue.Text.ToUpper.Replace("[", "[[]") & "*"
        For Each r As DataGridViewRow In dgv.Rows
            ' The grid's new-entry row is left untouched.
            If Not r.IsNewRow Then r.Visible = (r.Cells(col).Value & "").ToUpper Like SearchValue
        Next
    End Sub

    ''' <summary>Puts return line Row into the boxes NotValidData checks.</summary>
    Private Sub ShowReturnLine(ByVal Row As Integer)
        ' Copies the line into the text boxes because NotValidData reads the boxes, not the grid.
        With DataGridView2.Rows(Row)
            txtProductCode.Text = .Cells("RETURN_ITEM_CODE").Value & ""
            TextBoxProductName.Text = .Cells("RETURN_PRODUCT_NAME").Value & ""
            TextBoxInvoiceNumber.Text = .Cells("RETURN_INVOICE_NUMBER").Value & ""
            TextBoxSupplier.Text = .Cells("RETURN_SUPPLIER_NAME").Value & ""
            TextBoxQuantity.Text = .Cells("RETURN_QUANTITY").Value & ""
            TextBoxCostAmount.Text = .Cells("Return_CostAmount").Value & ""
            TextBoxBatch.Text = .Cells("Batch").Value & ""
        End With
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        ' The grid's new-entry row has no line to show.
        If e.RowIndex >= 0 AndAlso Not DataGridView2.Rows(e.RowIndex).IsNewRow Then ShowReturnLine(e.RowIndex)
    End Sub

    ''' <summary>The return's totals: the cost of the items going back and the amounts received for them.</summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' Every change recomputes the totals over all lines. Blank cells count as 0 through Val.
        If e.RowIndex < 0 Then Exit Sub
        Dim Total As Double = 0, Receive As Double = 0, ReceiveCash As Double = 0
        For Each r As DataGridViewRow In DataGridView2.Rows
            If r.IsNewRow Then Continue For
            ' Cost is quantity times cost per unit. With lines of 2 at 10 and 1 at 5, the total is
            ' 25.
            Total += Val(r.Cells("RETURN_QUANTITY").Value & "") * Val(r.Cells("Return_CostAmount").Value & "")
            Receive += Val(r.Cells("ReceiveAmount").Value & "")
            ReceiveCash += Val(r.Cells("ReceiveAmountCash").Value & "")
        Next
        TextBoxTotalAmount.Text = Total
        TextBoxReceiveAmount.Text = Receive
        TextBoxReceiveAmountCash.Text = ReceiveCash
        ' The balance left is the total less both received amounts. With a total of 25 and
        ' receipts of 5 and 3, it is 17.
        TextBoxTotalAmountCash.Text = Total - Receive - ReceiveCash
    End Sub

    ''' <summary>
    ''' Each return line, checked as NotValidData checks it, goes back to its supplier: a
    ''' STOCK_OUT_PRODUCT_PARTY_RETURN row, the stock in hand lowered, its units taken out of the lots
    ''' (of its batch).
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The grid's new-entry row is left out.
        Dim Lines = DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
        If Lines.Count = 0 Then
            MessageBox.Show("Select items to return.", belnelor)
            Exit Sub
        End If
        ' Every line is validated before anything is written. The first failing line gets its
        ' quantity cell made current, and nothing is saved.
        For Each line As DataGridViewRow In Lines
            ShowReturnLine(line.Index)
            If NotValidData() Then DataGridView2.CurrentCell = line.Cells("RETURN_QUANTITY") : Exit Sub
        Next
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' All lines go in one command. Their statements are joined into one batch, and their
        ' parameters are appended in batch order.
        Dim SaveCommand As New OleDbCommand("", Conn), Sql As String = ""
        ' Every line of this save shares one entry time. deleteRecord later matches a return on
        ' that stored ENTRY_ON.
        EntryOn = Now.ToString("yyyy-MM-dd HH:mm:ss")
        For Each line As DataGridViewRow In Lines
            ' Each line adds 21 markers in order: 15 for the insert, 2 for the stock update and 4
            ' for the procedure (item, quantity, entry user, manual batch). The values array below
            ' must keep that count and order.
            Sql &= "INSERT INTO STOCK_OUT_PRODUCT_PARTY_RETURN (CHALLAN_NUMBER, SUPPLIER, PRODUCT_CODE, ENTRY_ON, PRICE, QUANTITY, RETURN_DATE, ORDER_REF_NUMBER, RETURN_BY, REMARKS, ENTRY_BY, ReceiveDate, ExpireDate, CostPrice, BATCH) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?);" &
                   "update Product set PRODUCT_STOCK_IN_HAND=PRODUCT_STOCK_IN_HAND-? Where PRODUCT_CODE=?;" &
                   "Exec spInventoryStockRemain @TransactionType='sale',@ItemCode=?,@qty=?,@ReceiveDate='1/1/2000',@CostPrice='0',@ExpireDate='1/1/2020',@Batch='',@ReceiveType='PR',@EntryBy=?,@ManualBatch=?;"
            Dim Code As String = line.Cells("RETURN_ITEM_CODE").Value & "", Qty As Double = Val(line.Cells("RETURN_QUANTITY").Value & ""), Batch As String = line.Cells("Batch").Value & ""
            ' Return date, order reference, return-by and remarks come from the line's own cells
            ' when they are filled, and from the form's fields otherwise. The SUPPLIER column
            ' receives the supplier name.
            For Each Value As Object In {line.Cells("RETURN_INVOICE_NUMBER").Value & "", line.Cells("RETURN_SUPPLIER_NAME").Value & "", Code, EntryOn, Val(line.Cells("Return_CostAmount").Value & ""), Qty,
                                         If(IsDate(line.Cells("RETURN_RETURN_DATE").Value), CDate(line.Cells("RETURN_RETURN_DATE").Value), DateTimePickerChallanDate.Value.Date), If(line.Cells("RETURN_ORDER_REF_NUMBER").Value & "" = "", TextBoxOrderRefNo.Text, line.Cells("RETURN_ORDER_REF_NUMBER").Value & ""),
                                         If(line.Cells("RETURN_RETURN_BY").Value & "" = "", TextBoxReturnBy.Text, line.Cells("RETURN_RETURN_BY").Value & ""), If(line.Cells("RETURN_REMARKS").Value & "" = "", TextBoxRemarks.Text, line.Cells("RETURN_REMARKS").Value & ""), UserName,
                                         line.Cells("RETURN_RECEIVED_DATE").Value, line.Cells("Return_ExpireDate").Value, Val(line.Cells("Return_CostAmount").Value & ""), Batch, Qty, Code, Code, Qty, Mid(UserName, 1, 10), Batch}
                ' A value of Nothing is sent as DBNull.Value.
                SaveCommand.Parameters.AddWithValue("?", If(Value, DBNull.Value))
            Next
        Next
        SaveCommand.CommandText = Sql
        Conn.Open()
        Try
            ' One ExecuteNonQuery runs the whole batch. On an error the message is shown, the
            ' connection is closed and the method leaves, so the lines stay in the grid.
            cmdresults = SaveCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' After a successful save, the return lines are cleared and the saved list is reloaded.
        DataGridView2.Rows.Clear()
        displaydata()
    End Sub

    ''' <summary>The supplier's receipt bill with what went back on it (the receive form's bill: SpInventoryBillPrint's InventoryStockReceiveAndReturn).</summary>
    Private Sub ButtonPrintBill_Click(sender As Object, e As EventArgs) Handles ButtonPrintBill.Click
        ' The text boxes supply the challan and supplier by default. A selected saved-return row
        ' overrides both.
        Dim Challan As String = TextBoxInvoiceNumber.Text, Supplier As String = TextBoxSupplier.Text
        If DataGridViewMaterialReceive.CurrentRow IsNot Nothing AndAlso Not DataGridViewMaterialReceive.CurrentRow.IsNewRow Then
            Challan = DataGridViewMaterialReceive.CurrentRow.Cells("CHALLAN_NUMBER").Value & ""
            Supplier = DataGridViewMaterialReceive.CurrentRow.Cells("SUPPLIER").Value & ""
        End If
        ' A bill needs a challan number, while the supplier may be blank.
        If Challan = "" Then
            MessageBox.Show("Provide challan number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The bill is produced by a StockInProductReceiveMulty form opened under the same MDI
        ' parent as this form.
        Dim Bill As New StockInProductReceiveMulty
        Bill.MdiParent = Me.MdiParent
        Bill.PrintReport(Challan, Supplier)
    End Sub
End Class
