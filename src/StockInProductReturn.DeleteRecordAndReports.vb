Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockInProductReturn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for confirmation before the grid removes a return row. On Yes, bDeleteRecords is set
    ''' and the row index goes to ReadRecordToDelete while the row still exists. On No, the deletion
    ''' is cancelled and the flag is cleared.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridViewMaterialReceive.UserDeletingRow
        If MessageBox.Show("Are you sure to delete this record?", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            bDeleteRecords = True
            ReadRecordToDelete(e.Row.Index)
        Else
            bDeleteRecords = False
            ' Cancelling the event keeps the row in the grid, so it stays in step with the table.
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Runs one batch of three statements on Conn. It deletes the return row, lowers the product's
    ''' stock by ReturnQty and calls spInventoryStockRemain. The form fields ItemName, saleDate,
    ''' ReturnDate, price, EntryOn, ReturnAmt, qty, ItemBatch and InvoiceNumber must hold the
    ''' selected row's values before this is called.
    ''' </summary>
    Private Sub deleteRecord(ReturnQty As Double)
        Dim str As String = ""
        Dim rows As Integer = 0
        ' The command text given here is replaced by the built batch before execution, so only the
        ' connection matters at this point.
        Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
        ' String values have their single quotes doubled. price and ReturnAmt are inserted as they
        ' format. The row is matched on all six columns together, so every row sharing all six
        ' values is deleted.
        str = "DELETE FROM STOCK_IN_PRODUCT_RETURN WHERE [PRODUCT_CODE]='" & Replace(ItemName, "'", "''") & "' AND SALE_DATE = '" & Replace(saleDate, "'", "''") & "' AND RETURN_DATE='" & Replace(ReturnDate, "'", "''") & "' AND SALE_PRICE = " & price & " AND ENTRY_ON ='" & Replace(EntryOn, "'", "''") & "' AND ReturnAmount='" & ReturnAmt & "'"
        ' The stock change is a plain subtraction, e.g. stock 50 with ReturnQty 3 becomes 47.
        str = str & "; update Product set PRODUCT_STOCK_IN_HAND=PRODUCT_STOCK_IN_HAND-" & ReturnQty & " Where PRODUCT_CODE ='" & Replace(ItemName, "'", "''") & "';"
        ' This passes the field qty, not the ReturnQty argument. EntryBy is cut to the first 10
        ' characters of UserName before quotes are doubled. ReceiveDate, CostPrice, ExpireDate,
        ' Batch and ReceiveType are fixed literals.
        str = str & " Exec spInventoryStockRemain @TransactionType='sale',@ItemCode='" & Replace(ItemName, "'", "''") & "',@qty='" & qty & "',@ReceiveDate='1/1/2000',@CostPrice='12',@ExpireDate='1/1/2020',@Batch='',@ReceiveType='L', @EntryBy='" & Replace(Mid(UserName, 1, 10), "'", "''") & "', @ManualBatch='" & Replace(ItemBatch, "'", "''") & "';"

        ' Cost of goods sold is ReturnQty times the first matching sales line's CostAmount, e.g. 2
        ' × 45.5 = 91. A missing or non-numeric value gives 0 through Val. This runs before the
        ' batch, so the value is set even when the delete then fails.
        CostofGoodsSold = ReturnQty * Val(GetSingleData("sales_items", "CostAmount", "select top 1 coalesce(CostAmount,0) as CostAmount from sales_items Where INVOICE_NUMBER='" & InvoiceNumber & "' and SALES_DATE='" & Replace(saleDate, "'", "''") & "' and ITEM_CODE='" & Replace(ItemName, "'", "''") & "'"))

        cmd.CommandType = CommandType.Text
        cmd.CommandText = str
        ' The connection is open only around the execute. On failure it is closed and the method
        ' leaves before the due refresh and the success message.
        Conn.Open()
        Try
            rows = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' Only after a successful batch is the invoice's due shown again in the sales grid.
        UpdateInvoiceDueAmount(InvoiceNumber, saleDate)
        MessageBox.Show("Record deleted.", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK)
    End Sub
    ''' <summary>
    ''' Loads return rows whose RETURN_DATE lies between the From and To date-and-time pickers into
    ''' DataGridViewMaterialReceive. When TextBoxItemCode is not blank, it also narrows them to one
    ''' product code.
    ''' </summary>
    Private Sub displaydata()
        Dim dateFrom, dateTo As Date
        SingleQuoteReplace(Me)

        ' The date part of one picker and the clock time of another are joined as text and
        ' converted back to Date. The range can therefore start and end at any time of day, and
        ' the conversion follows the current culture.
        dateFrom = DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString
        dateTo = DTPTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString
        ' The left outer join keeps returns with no matching sale, so those rows show empty
        ' CustomerName and TrackNumber. A null BATCH comes back as an empty string.
        SqlText = "SELECT [PRODUCT_CODE],[SALE_DATE],[SALE_PRICE],[RETURN_DATE],r.[ENTRY_BY],r.[ENTRY_ON],r.[REMARKS]," _
            & "[QUANTITY] as ReturnQty,[ReturnAmount] as SaleReturnAmount,coalesce([ReturnAmountCash],0) as SaleReturnAmountCash,[SaleInvoiceNo]," _
            & "(select Product_name from Product where Product.Product_Code=r.PRODUCT_CODE) as ProductName," _
            & " s.CustomerName, s.TrackNumber, coalesce(BATCH,'') as BATCH FROM [STOCK_IN_PRODUCT_RETURN] r left outer join Sales s on r.SALE_DATE=s.SALES_DATE and r.SaleInvoiceNo=s.INVOICE_NUMBER" _
            & " WHERE r.[RETURN_DATE] between '" & dateFrom & "' AND '" & dateTo & "'"
        ' The product filter uses a positional ? placeholder. OleDb binds parameters by order, not
        ' by name.
        If Trim(TextBoxItemCode.Text) <> "" Then
            SqlText = "SELECT [PRODUCT_CODE],[SALE_DATE],[SALE_PRICE],[RETURN_DATE],r.[ENTRY_BY],r.[ENTRY_ON],r.[REMARKS]," _
            & "[QUANTITY] as ReturnQty,[ReturnAmount] as SaleReturnAmount,coalesce([ReturnAmountCash],0) as SaleReturnAmountCash,[SaleInvoiceNo]," _
            & "(select Product_name from Product where Product.Product_Code=r.PRODUCT_CODE) as ProductName," _
            & " s.CustomerName, s.TrackNumber, coalesce(BATCH,'') as BATCH FROM [STOCK_IN_PRODUCT_RETURN] r left outer join Sales s on r.SALE_DATE=s.SALES_DATE and r.SaleInvoiceNo=s.INVOICE_NUMBER " _
            & " WHERE r.[RETURN_DATE] between '" & dateFrom & "' AND '" & dateTo & "' AND r.PRODUCT_CODE=?"
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
            If Trim(TextBoxItemCode.Text) <> "" Then
                ' The value is added only when the placeholder exists. The blank check trims the
                ' text, but the parameter uses the text as typed.
                cmd.Parameters.AddWithValue("@PRODUCT_CODE", TextBoxItemCode.Text)
            End If
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Fill appends to an existing table, so old rows are cleared first. Otherwise each
            ' search would add to the previous result.
            If Not ds.Tables("MATERIAL_RECEIVE") Is Nothing Then
                ds.Tables("MATERIAL_RECEIVE").Clear()
            End If
            da.Fill(ds, "MATERIAL_RECEIVE")
        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            ' The grid is not data-bound. Each table row is copied cell by cell into a new grid
            ' row, and i always equals row.
            Me.DataGridViewMaterialReceive.Rows.Clear()
            Dim tbl As DataTable = ds.Tables("MATERIAL_RECEIVE")
            Dim i As Integer = 0
            For row As Integer = 0 To tbl.Rows.Count - 1
                DataGridViewMaterialReceive.Rows.Add()
                DataGridViewMaterialReceive.Item("PRODUCT_CODE", i).Value = tbl.Rows(row).Item("PRODUCT_CODE")
                DataGridViewMaterialReceive.Item("ProductNameReturn", i).Value = tbl.Rows(row).Item("ProductName")
                DataGridViewMaterialReceive.Item("SALE_DATE", i).Value = tbl.Rows(row).Item("SALE_DATE")
                DataGridViewMaterialReceive.Item("SALE_PRICE", i).Value = tbl.Rows(row).Item("SALE_PRICE")
                DataGridViewMaterialReceive.Item("RETURN_DATE", i).Value = tbl.Rows(row).Item("RETURN_DATE")
                DataGridViewMaterialReceive.Item("REMARKS", i).Value = tbl.Rows(row).Item("REMARKS")
                DataGridViewMaterialReceive.Item("ENTRY_BY", i).Value = tbl.Rows(row).Item("ENTRY_BY")
                DataGridViewMaterialReceive.Item("ENTRY_ON", i).Value = tbl.Rows(row).Item("ENTRY_ON")
                DataGridViewMaterialReceive.Item("ReturnQty", i).Value = tbl.Rows(row).Item("ReturnQty")
                DataGridViewMaterialReceive.Item("SaleReturnAmount", i).Value = tbl.Rows(row).Item("SaleReturnAmount")
                DataGridViewMaterialReceive.Item("SaleReturnAmountCash", i).Value = tbl.Rows(row).Item("SaleReturnAmountCash")
                DataGridViewMaterialReceive.Item("SaleInvoiceNo", i).Value = tbl.Rows(row).Item("SaleInvoiceNo")
                DataGridViewMaterialReceive.Item("CustomerName1", i).Value = tbl.Rows(row).Item("CustomerName")
                DataGridViewMaterialReceive.Item("TrackNumber1", i).Value = tbl.Rows(row).Item("TrackNumber")
                ' The query returns the alias BATCH. DataTable column lookup ignores case, so
                ' "Batch" finds it.
                DataGridViewMaterialReceive.Item("BatchNo", i).Value = tbl.Rows(row).Item("Batch")

                i = i + 1
            Next row
            tbl = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Filters the grid held in dgv by column col. Rows whose cell text does not match are hidden,
    ''' not removed. Both sides are upper-cased, so typing "ab" gives "*AB*", which matches "xaby".
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged

        ' "[" becomes "[[]" so a typed bracket matches itself under Like. Other Like wildcards
        ' such as ? and # in the typed text keep their pattern meaning.
        Dim str As String = "*" & TextBoxSearchValue.Text.ToUpper.Replace("[", "[[]") & "*"
        ' DataGridView1 is searched until another grid has been clicked.
        If dgv Is Nothing Then
            dgv = DataGridView1
        End If
        For i As Integer = 0 To dgv.Rows.Count - 1
            ' The same col index is applied to whichever grid dgv holds. Either grid's CellClick
            ' can set it.
            dgv.Rows(i).Visible = IIf(Convert.ToString(dgv.Item(col, i).Value).ToUpper Like str, True, False)
        Next
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        'Validate Row Selection
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        'Validate User Selected Proper Cell InSide The Grid
        If e.ColumnIndex <> -1 Then
            'Get The Selected Column Name To SearchText
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            ' The column chosen here is also used by the search box when the other grid is active.
            col = e.ColumnIndex
        End If
    End Sub
    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click

        ' Clicking a grid makes it the target of the search box.
        dgv = DataGridView1
    End Sub

    Private Sub DataGridViewMaterialReceive_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellClick
        ' Only the row-header column is skipped. A click on a column header (row −1) still selects
        ' that column for searching.
        If e.ColumnIndex = -1 Then
            Exit Sub
        End If
        GroupBoxSearch.Text = "Search by - " & DataGridViewMaterialReceive.Columns(e.ColumnIndex).HeaderText
        col = e.ColumnIndex
    End Sub
    Private Sub DataGridViewMaterialReceive_Click(sender As Object, e As EventArgs) Handles DataGridViewMaterialReceive.Click
        dgv = DataGridViewMaterialReceive
    End Sub

    ''' <summary>
    ''' Fills a table named Report from SPSalesReturn for the picker date range and shows the sale
    ''' return report in a maximized viewer. Nothing is shown when the return grid is empty.
    ''' </summary>
    Private Sub ButtonSaleReturReport_Click(sender As Object, e As EventArgs) Handles ButtonSaleReturReport.Click
        Dim dateFrom, dateTo As Date

        If DataGridViewMaterialReceive.RowCount = 0 Then
            Exit Sub
        End If
        If DataGridViewMaterialReceive.CurrentRow.Index < 0 Then
            MessageBox.Show("Please select the record.", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.belnelor)
            Exit Sub
        End If
        dateFrom = DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString
        dateTo = DTPTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString
        SqlText = "Exec [SPSalesReturn] @DateFrom='" & dateFrom & "', @DateTo='" & dateTo & "'"
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' This removes every table from ds, including MATERIAL_RECEIVE and PaymentReport.
            ' Later fills create them anew.
            ds.Tables.Clear()
            da.Fill(ds, "Report")
        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            Dim Report As ReportDocument = New ReportDocument
            ' The report file is read from the Reports folder under ResourcePath, so a missing
            ' file surfaces as a message from the catch below.
            Report.Load(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ResourcePath & "\Reports\CrystalReportInventorySalesReturn.rpt")
            Report.SetDataSource(ds.Tables("Report"))
            Report.PrintOptions.PaperSize = PaperSize.PaperA4
            Report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Dim reportForm As New Report

            ' Each parameter name must match one defined in the report file, or the call raises an
            ' exception that is shown to the user.
            Report.SetParameterValue("DateFrom", dateFrom)
            Report.SetParameterValue("DateTo", dateTo)
            Report.SetParameterValue("ReportTitle", "Sale Return Report")
            Report.SetParameterValue("ReportLanguage", SystemLanguage)
            Report.SetParameterValue("UserName", ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.UserName)

            reportForm.CrystalReportViewer1.ReportSource = Report
            reportForm.CrystalReportViewer1.Refresh()
            reportForm.WindowState = FormWindowState.Maximized
            ' The viewer gets this form's MDI parent, so it opens as a sibling window inside the
            ' same parent.
            reportForm.MdiParent = Me.MdiParent
            reportForm.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds one of three sales queries and hands it to LoadDataP. A later non-blank filter
    ''' replaces the earlier text, so a track number beats an invoice number, which beats the date
    ''' range. When both boxes are filled, only the track query runs.
    ''' </summary>
    Private Sub ButtonShowSales_Click(sender As Object, e As EventArgs) Handles ButtonShowSales.Click

        saleDateFrom = DateTimePickerSaleDateFrom.Value.Date & " " & DateTimePickerSaleTimeFrom.Value.ToLongTimeString
        saleDateTo = DateTimePickerSaleDateTo.Value.Date & " " & DateTimePickerSaleTimeTo.Value.ToLongTimeString
        ' Both SALES_ITEMS and SALES are cut to the date range before they are joined on date and
        ' invoice. The inner join with PRODUCT drops lines whose item code has no product.
        SqlText = "SELECT coalesce(dbo.fnGetInventoryDue (S.INVOICE_NUMBER,SI.SALES_DATE,''),0) as InventoryDue, SI.ITEM_CODE, Coalesce(TrackNumber,'') as TrackNumber, P.PRODUCT_NAME," _
            & " SI.BATCH, SI.SALES_DATE, S.INVOICE_NUMBER, S.SALE_AMOUNT, S.DISCOUNT_AMOUNT ,S.SALES_PERSON, SI.QTY,SI.AMT UNIT_PRICE,CostAmount,ReceiveDate, ExpireDate,CustomerName, DISCOUNT" _
            & " FROM (SELECT INVOICE_NUMBER, SALES_DATE,ITEM_CODE,QTY,AMT,CostAmount,ReceiveDate, [ExpireDate], coalesce(BATCH,'') as BATCH FROM SALES_ITEMS WHERE" _
            & " SALES_DATE BETWEEN '" & saleDateFrom & "' AND '" & saleDateTo & "') SI INNER JOIN (SELECT INVOICE_NUMBER, SALES_DATE, SALES_PERSON, SALE_AMOUNT, DISCOUNT_AMOUNT,CustomerName, DISCOUNT," _
            & " TrackNumber FROM SALES WHERE SALES_DATE BETWEEN '" & saleDateFrom & "' AND '" & saleDateTo & "') S" _
            & " ON SI.SALES_DATE = S.SALES_DATE and Si.INVOICE_NUMBER=S.INVOICE_NUMBER INNER JOIN (SELECT PRODUCT_CODE,PRODUCT_NAME,PRODUCT_SALES_PRICE FROM PRODUCT) P ON SI.ITEM_CODE=P.PRODUCT_CODE"
        If TextBoxSearchInvoiceNo.Text.Trim <> "" Then
            ' The invoice search ignores the sale date pickers and returns that invoice's lines
            ' from any date.
            SqlText = "SELECT coalesce(dbo.fnGetInventoryDue (S.INVOICE_NUMBER,SI.SALES_DATE,''),0) as InventoryDue, SI.ITEM_CODE, Coalesce(TrackNumber,'') as TrackNumber, P.PRODUCT_NAME," _
                & "SI.BATCH, SI.SALES_DATE, S.INVOICE_NUMBER, S.SALE_AMOUNT, S.DISCOUNT_AMOUNT ,S.SALES_PERSON, SI.QTY,SI.AMT UNIT_PRICE,CostAmount,ReceiveDate, ExpireDate,CustomerName, DISCOUNT" _
                & " FROM (SELECT INVOICE_NUMBER, SALES_DATE,ITEM_CODE,QTY,AMT,CostAmount,ReceiveDate, [ExpireDate], coalesce(BATCH,'') as BATCH FROM SALES_ITEMS WHERE" _
                & " INVOICE_NUMBER = '" & TextBoxSearchInvoiceNo.Text.Replace("'", "''") & "') SI INNER JOIN (SELECT INVOICE_NUMBER, SALES_DATE, SALES_PERSON, SALE_AMOUNT, DISCOUNT_AMOUNT,CustomerName, DISCOUNT," _
                & " TrackNumber FROM SALES WHERE INVOICE_NUMBER = '" & TextBoxSearchInvoiceNo.Text.Replace("'", "''") & "') S" _
                & " ON SI.SALES_DATE = S.SALES_DATE and Si.INVOICE_NUMBER=S.INVOICE_NUMBER INNER JOIN (SELECT PRODUCT_CODE,PRODUCT_NAME,PRODUCT_SALES_PRICE FROM PRODUCT) P ON SI.ITEM_CODE=P.PRODUCT_CODE"
        End If
        If TextBoxSearchTrack.Text.Trim <> "" Then
            ' The due amount is looked up by track number alone, with empty invoice and date
            ' arguments, so every line of the result carries the same due.
            SqlText = "SELECT coalesce(dbo.fnGetInventoryDue ('','','" & TextBoxSearchTrack.Text.Trim.Replace("'", "''") & "'),0) as InventoryDue,SI.ITEM_CODE, Coalesce(TrackNumber,'') as TrackNumber, P.PRODUCT_NAME, Coalesce(SI.BATCH,'') as BATCH," _
            & " SI.SALES_DATE, S.INVOICE_NUMBER, S.SALE_AMOUNT, S.DISCOUNT_AMOUNT ,S.SALES_PERSON, SI.QTY,SI.AMT UNIT_PRICE,CostAmount,ReceiveDate, ExpireDate,CustomerName, DISCOUNT" _
            & " FROM SALES_ITEMS SI INNER JOIN (SELECT INVOICE_NUMBER, SALES_DATE, SALES_PERSON, SALE_AMOUNT, DISCOUNT_AMOUNT,CustomerName, DISCOUNT," _
            & " TrackNumber FROM SALES WHERE TrackNumber = '" & TextBoxSearchTrack.Text.Trim.Replace("'", "''") & "') S" _
            & " ON SI.SALES_DATE = S.SALES_DATE and Si.INVOICE_NUMBER=S.INVOICE_NUMBER INNER JOIN (SELECT PRODUCT_CODE,PRODUCT_NAME,PRODUCT_SALES_PRICE FROM PRODUCT) P ON SI.ITEM_CODE=P.PRODUCT_CODE"
        End If

        LoadDataP(SqlText)

    End Sub

    Private Sub ButtonPrintReceipt_Click(sender As Object, e As EventArgs) Handles ButtonPrintReceipt.Click
        If Not DataGridViewMaterialReceive.Rows.Count > 0 Then
            Exit Sub
        End If
        ' The current row's invoice number and the displayed text of its sale date are passed on.
        ' The date string therefore follows the grid's display format.
        PrintReport(DataGridViewMaterialReceive.Item("SaleInvoiceNo", DataGridViewMaterialReceive.CurrentRow.Index).Value, DataGridViewMaterialReceive.Item("SALE_DATE", DataGridViewMaterialReceive.CurrentRow.Index).FormattedValue)
    End Sub
    ''' <summary>
    ''' Loads every return row for one invoice and sale date, along with product name and company
    ''' title, into PaymentReport, and shows the receipt report.
    ''' </summary>
    Sub PrintReport(ByVal InvoiceNo As String, ByVal SalesDate As String)
        SqlText = "select *, (select Product_name from Product where Product_Code=Stock_In_Product_Return.PRODUCT_CODE) as ProductName, (select top 1 COMPANY_TITLE from Company) as CompanyName from STOCK_IN_PRODUCT_RETURN Where SaleInvoiceNo=? and SALE_DATE=?"
        Me.Cursor = Cursors.WaitCursor
        Try
            ' This assigns the form-level cmd field, not a local command.
            cmd = New OleDbCommand(SqlText, Conn)
            ' The two ? placeholders are bound in the order added: invoice first, then date. A
            ' Nothing argument is sent as an empty string.
            cmd.Parameters.AddWithValue("@SaleInvoiceNo", If(InvoiceNo, ""))
            cmd.Parameters.AddWithValue("@SALE_DATE", If(SalesDate, ""))
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' The table is emptied before filling, so a receipt never mixes rows from an earlier
            ' invoice.
            If Not ds.Tables("PaymentReport") Is Nothing Then
                ds.Tables("PaymentReport").Clear()
            End If
            da.Fill(ds, "PaymentReport")
        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            Dim Report As ReportDocument = New ReportDocument
            Report.Load(ResourcePath & "\Reports\CrystalReportInventorySaleReturnReceipt.rpt")
            Report.SetDataSource(ds.Tables("PaymentReport"))
            Dim reportForm As New Report

            reportForm.CrystalReportViewer1.ReportSource = Report
            reportForm.WindowState = FormWindowState.Maximized
            reportForm.MdiParent = Me.MdiParent
            reportForm.Show()
            ds.Tables("PaymentReport").Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Shows the invoice's due after a return to it was added or deleted: its rows in the sales
    ''' grid get the new fnGetInventoryDue amount, green once nothing is due, as the sale list
    ''' shows it.
    ''' </summary>
    Private Sub UpdateInvoiceDueAmount(ByVal InvoiceNumber As String, ByVal SaleDate As String)
        ' The two ? placeholders take the invoice number and sale date in that order.
        Dim Due As String = GetSingleData("SALES", "InventoryDue", "SELECT coalesce(dbo.fnGetInventoryDue (?,?,''),0) as InventoryDue", InvoiceNumber, SaleDate)
        For Each Row As DataGridViewRow In DataGridView1.Rows
            ' Rows are matched on invoice number text alone. Rows with the same invoice number but
            ' another sale date are updated too.
            If Convert.ToString(Row.Cells("INVOICE_NUMBER").Value) = InvoiceNumber Then
                Row.Cells("InventoryDue").Value = Due
                ' Val of "0" or an empty string is 0 and gives green. "12.5" gives white.
                Row.DefaultCellStyle.BackColor = If(Val(Due) = 0, Color.LightGreen, Color.White)
            End If
        Next
    End Sub

End Class
