' Loads the stock list used for product entry, adds products to the sale grid by code, resets the
' sale form, and prints or previews sales invoices. UpdateStock fills the spStockStatus table,
' which feeds the item-name combo box and which AddProductInList searches, so codes can only be
' matched after it has run. PrintReport loads invoice lines, sales returns and payment adjustments
' into three tables and binds them to the regular and POS reports and their subreports. It then
' either prints directly or opens a report viewer. The print-last-sale handlers find the newest
' sale timestamp in the year of the picked sale date, optionally for one entry user, and pass that
' timestamp and its invoice number to PrintReport. The grid handlers keep the quantity editor
' wired to recalculation and keep serial numbers in order.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DisplayStatus is 0 while the stock table reloads and the combo box refills, and is set back
    ''' to 1 at the end; if the fill throws, it stays 0.
    ''' </summary>
    Public Sub UpdateStock()
        DisplayStatus = 0
        SqlText = "exec spStockStatus ?"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("?", UserType)
        da.SelectCommand = cmd
        ' Fill adds rows to an existing table, so clearing it first stops repeated calls from
        ' stacking copies of the stock list.
        If dsSales.Tables("spStockStatus") IsNot Nothing Then dsSales.Tables("spStockStatus").Clear()
        da.Fill(dsSales, "spStockStatus")
        PopulateComboV2(ComboBoxItemName, dsSales.Tables("spStockStatus"), "ProductSaleDisplay", Nothing)
        ' The status flags are read from the first row only; on an empty result, the button colour
        ' and the label keep their previous values.
        If dsSales.Tables("spStockStatus").Rows.Count > 0 Then
            ButtonStockStatus.ForeColor = IIf(dsSales.Tables("spStockStatus").Rows(0)("BelowItemExists"), Color.Red, Color.Green)
            LabelStockStatus.Text = dsSales.Tables("spStockStatus").Rows(0)("StockStatusList")
        End If
        DisplayStatus = 1
    End Sub
    ''' <summary>
    ''' isnull turns the MAX of an empty SALES table into 0, so with no sales this returns 0 rather
    ''' than failing.
    ''' </summary>
    Private Function LastInvoiceNumber() As Integer
        Return GetSingleData("Sales", "INVOICE_NUMBER", "SELECT isnull(Max(INVOICE_NUMBER),0) as INVOICE_NUMBER FROM SALES")
    End Function
    ''' <summary>
    ''' Several of these assignments raise TextChanged handlers as they go: the total-quantity box
    ''' updates LabelQty, the total-due box recomputes the words and the credit using the cash and
    ''' check boxes as they stand then, and the return-amount box reruns the totals.
    ''' </summary>
    Private Sub clearfields()

        TotalReturnAmount = 0
        NumberOfProductReturned = 0

        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()

        TextBoxTotalAmount.Text = "0.00"
        TextBoxTotalQuantity.Text = 0
        TextBoxTotalDue.Text = 0
        TextBoxReturnAmount.Text = ""

        TextBoxVATPercent.Text = ""
        TextBoxTotalVAT.Text = ""

        TextBoxServiceChargePercent.Text = ""
        TextBoxTotalServiceCharge.Text = ""

        TextBoxDiscountPercent.Text = ""
        TextBoxTotalDiscount.Text = ""

        TextBoxCustomerDiscountPercent.Text = ""
        TextBoxCustomerDiscountAmount.Text = ""

        TextBoxCashAmount.Text = ""
        TextBoxBankCardAmount.Text = ""
        TextBoxCheckAmount.Text = ""
        TextBoxCardDetails.Text = ""
        TextBoxCheckDetails.Text = ""
        TextBoxChange.Text = 0

        LabelOfferMessage.Text = ""

        TextBoxChallanNumber.Text = ""
        TextBoxRemarks.Text = ""

        ' Setting index 0 needs at least one customer in the list; on an empty list, the
        ' assignment throws ArgumentOutOfRangeException.
        ComboBoxCustomer.SelectedIndex = 0
        TextBoxCustomerName.Text = ""
        TextBoxCustomerAddress.Text = ""

        CheckBoxAdvanceSale.Checked = False
        TextBoxTrackNumber.Text = ""
        TextBoxMemberID.Text = ""
        TextBoxQuotationNumber.Text = ""
        gsearchValue = ""

        ComboBoxReference.Text = ""
        ComboBoxRecommendation.Text = ""

        TextBoxDeliveryTo.Text = ""
    End Sub
    ''' <summary>
    ''' Copies come from ComboBoxCopies.Text through implicit conversion, so text that is not
    ''' numeric throws. A start and end page of 0 print every page, and collation is off.
    ''' </summary>
    Private Sub ReportByPrinter(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' Create a copy of the default page margins.
        Dim marginsToApply As CrystalDecisions.Shared.PageMargins
        marginsToApply = Report.PrintOptions.PageMargins
        ' Apply the page margins.
        Report.PrintOptions.ApplyPageMargins(marginsToApply)
        ' The printer is switched only when a POS printer name is set; otherwise, the report's own
        ' printer is kept.
        If PosPrinterName <> "" Then Report.PrintOptions.PrinterName = PosPrinterName
        Report.PrintToPrinter(ComboBoxCopies.Text, False, 0, 0)
    End Sub
    Private Sub TextBoxItemCode_Click(sender As System.Object, e As System.EventArgs) Handles TextBoxItemCode.Click
        ' Selecting the whole code on click means the next scan or typed code replaces the old
        ' one.
        TextBoxItemCode.SelectAll()
    End Sub
    Private Sub TextBoxItemCode_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxItemCode.KeyUp
        ' Enter adds the product held in productcode, which was captured on earlier key-ups. Every
        ' other key copies the box text into productcode, so it tracks the code typed so far.
        If e.KeyCode = Keys.Enter Then AddProductInList(productcode) Else productcode = TextBoxItemCode.Text
    End Sub
    Public Sub AddProductInList(ByVal pCode As String)

        Dim drr As DataRow()
        ' Apostrophes are doubled so that they stay literal inside the filter expression; for
        ' example, code O'K becomes 'O''K'.
        drr = dsSales.Tables("spStockStatus").Select("PRODUCT_CODE = '" & Replace(pCode, "'", "''") & "'")

        ' Exactly one match is required: no match and duplicate codes both show the same message
        ' and add nothing.
        If drr.Length = 1 Then
            ' Each price tier is passed as a quantity and that quantity times the tier price; for
            ' example, ProductQuantity2 = 3 and ProductPrice2 = 10 pass 3 and 30.
            selecteditems(drr(0)("PRODUCT_CODE"), drr(0)("PRODUCT_NAME"), drr(0)("PRODUCT_SALES_PRICE"), drr(0)("PRODUCT_SAVINGS"), drr(0)("OfferFrom"), drr(0)("OfferTo"), drr(0)("OfferDetails"), drr(0)("PRODICT_RED_LEVEL"), drr(0)("Product_Unit_cost"), drr(0)("PRODUCT_STOCK_IN_HAND"), drr(0)("ProductQuantity1"), drr(0)("ProductPrice1") * drr(0)("ProductQuantity1"), drr(0)("ProductQuantity2"), drr(0)("ProductPrice2") * drr(0)("ProductQuantity2"), drr(0)("ProductQuantity3"), drr(0)("ProductPrice3") * drr(0)("ProductQuantity3"), drr(0)("ProductQuantity4"), drr(0)("ProductPrice4") * drr(0)("ProductQuantity4"), drr(0)("ProductQuantity5"), drr(0)("ProductPrice5") * drr(0)("ProductQuantity5"), drr(0)("ProductQuantity6"), drr(0)("ProductPrice6") * drr(0)("ProductQuantity6"), drr(0)("PRODUCT_VAT"))
        Else
            MessageBox.Show("This is not a valid product code.")
            Exit Sub
        End If
        TextBoxItemCode.Text = productcode
        TextBoxItemCode.SelectAll()
        TextBoxPreQuantity.Text = ""
        ' The code box ends empty and the pre-quantity box is cleared, ready for the next item.
        TextBoxItemCode.Text = ""

    End Sub
    Private Sub printLastReport()
        Dim LastEntryOn As String = ""
        ' Style 121 formats the newest sale timestamp to the millisecond, so the next query can
        ' match that exact Sales_Date; only sales in the picked date's year are considered.
        LastEntryOn = GetSingleData("Sales", "MaxEntryOn", "select convert(varchar(30),max(Sales_Date),121) as MaxEntryOn  from SALES where YEAR(SALES_DATE)=YEAR('" & DateTimePickerSaleDate.Value.Date & "')")
        ' An empty result stops the method before any invoice lookup or printing.
        If LastEntryOn = "" Then Exit Sub
        InvNumber = GetSingleData("Sales", "INVOICE_NUMBER", "select top 1 INVOICE_NUMBER from SALES Where Sales_Date='" & LastEntryOn & "'")

        Me.Cursor = Cursors.WaitCursor

        ' Errors from PrintReport or printChallan are shown, and the cursor is restored afterwards
        ' in both cases.
        Try
            PrintReport(LastEntryOn, InvNumber, CheckBoxPadPrint.Checked, CheckBoxPOSPrint.Checked, "", MdiParent, CheckBoxAutoPrint.Checked, "")
            If CheckBoxPrintChallan.Checked Then printChallan(LastEntryOn, InvNumber)
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub printUsrLastReport(ByVal SaleBy As String)
        Dim LastEntryOn As String = ""
        ' Quotes are doubled once here, and the result is reused in both queries below.
        SaleBy = Replace(SaleBy, "'", "''")
        LastEntryOn = GetSingleData("Sales", "MaxEntryOn", "select convert(varchar(30),max(Sales_Date),121) as MaxEntryOn  from SALES where ENTRY_BY='" & SaleBy & "' and YEAR(SALES_DATE)=YEAR('" & DateTimePickerSaleDate.Value.Date & "')")
        If LastEntryOn = "" Then Exit Sub
        InvNumber = GetSingleData("Sales", "INVOICE_NUMBER", "select top 1 INVOICE_NUMBER from SALES Where ENTRY_BY='" & SaleBy & "' and Sales_Date='" & LastEntryOn & "'")

        Me.Cursor = Cursors.WaitCursor

        Try
            PrintReport(LastEntryOn, InvNumber, CheckBoxPadPrint.Checked, CheckBoxPOSPrint.Checked, "", MdiParent, CheckBoxAutoPrint.Checked, "")
            If CheckBoxPrintChallan.Checked Then printChallan(LastEntryOn, InvNumber)
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub ButtonPrintLastSale_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPrintLastSale.Click
        CheckBoxAdvanceSale.Checked = False
        ' An empty Entry By box prints the latest sale by anyone; otherwise, it prints the latest
        ' sale entered by that user.
        If TextBoxEntryBy.Text = "" Then printLastReport() Else printUsrLastReport(TextBoxEntryBy.Text)
    End Sub
    Public Sub PrintReport(ByVal SalesDatetime As String, ByVal InvNumber As String, ByVal PadPrint As Boolean, ByVal PosPrint As Boolean, ByVal ReportText As String, ByRef MDIForm As Form, ByVal AutoPrint As Boolean, Optional ByVal TrackNumber As String = "")
        ' OleDb binds the ? placeholders by position, so parameters must be added in the order
        ' timestamp, invoice, track number.
        SqlText = "exec salesinvoice ?,?,?"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", SalesDatetime)
            cmd.Parameters.AddWithValue("?", InvNumber)
            cmd.Parameters.AddWithValue("?", TrackNumber)
            da.SelectCommand = cmd

            ' With constraint checking off, rows that break the dataset's keys or relations are
            ' loaded instead of raising an error during the fill.
            ds.EnforceConstraints = False
            If ds.Tables("salesinvoice") IsNot Nothing Then ds.Tables("salesinvoice").Clear()
            da.Fill(ds, "salesinvoice")

        Catch ex As OleDb.OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            ' Both layouts receive the same table, so whichever printer is chosen later already
            ' has its data.
            oRpt.SetDataSource(ds.Tables("salesinvoice"))
            oRptPOS.SetDataSource(ds.Tables("salesinvoice"))

            SqlText = "SELECT [PRODUCT_CODE],(select PRODUCT_NAME from PRODUCT Where PRODUCT.PRODUCT_CODE=[STOCK_IN_PRODUCT_RETURN].[PRODUCT_CODE]) as ProductName,[RETURN_DATE],[QUANTITY],[SALE_PRICE],[SALE_DATE],[REMARKS],[ENTRY_BY],[ENTRY_ON], SaleInvoiceNo, ReturnAmount FROM [STOCK_IN_PRODUCT_RETURN] Where SaleInvoiceNo=? and SALE_DATE=?"
            ' With a track number, returns are collected for every sale carrying it; for example,
            ' two sales with invoices 5 and 6 on one track number bring the returns of both.
            If TrackNumber <> "" Then SqlText = "SELECT [PRODUCT_CODE],(select PRODUCT_NAME from PRODUCT Where PRODUCT.PRODUCT_CODE=[STOCK_IN_PRODUCT_RETURN].[PRODUCT_CODE]) as ProductName,[RETURN_DATE],[QUANTITY],[SALE_PRICE],[SALE_DATE],[REMARKS],[ENTRY_BY],[ENTRY_ON], SaleInvoiceNo, ReturnAmount FROM [STOCK_IN_PRODUCT_RETURN] Where SaleInvoiceNo in (select Invoice_Number from sales where TrackNumber=?) and SALE_DATE in (select SALES_DATE from sales where TrackNumber=?)"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' Each branch adds exactly two values, matching the two placeholders in the chosen
            ' query.
            If TrackNumber <> "" Then
                cmd.Parameters.AddWithValue("?", TrackNumber)
                cmd.Parameters.AddWithValue("?", TrackNumber)
            Else
                cmd.Parameters.AddWithValue("?", InvNumber)
                cmd.Parameters.AddWithValue("?", SalesDatetime)
            End If
            da.SelectCommand = cmd
            If ds.Tables("SalesReturn") IsNot Nothing Then ds.Tables("SalesReturn").Clear()
            da.Fill(ds, "SalesReturn")
            oRpt.Subreports("SalesReturn").SetDataSource(ds.Tables("SalesReturn"))
            oRptPOS.Subreports("SalesReturn").SetDataSource(ds.Tables("SalesReturn"))

            ' Adjustments are taken only for sales whose SALES_STATUS is 'A'.
            SqlText = "select a.* from PaymentAdjustment a inner join sales s on a.InvoiceNumber=s.INVOICE_NUMBER and a.SalesDate=s.SALES_DATE and SALES_STATUS='A' Where InvoiceNumber=? and SalesDate=?"
            If TrackNumber <> "" Then SqlText = "select a.* from PaymentAdjustment a inner join sales s on a.InvoiceNumber=s.INVOICE_NUMBER and a.SalesDate=s.SALES_DATE and SALES_STATUS='A' Where InvoiceNumber in (select Invoice_Number from sales where TrackNumber=?) and SalesDate in (select SALES_DATE from sales where TrackNumber=?)"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            If TrackNumber <> "" Then
                cmd.Parameters.AddWithValue("?", TrackNumber)
                cmd.Parameters.AddWithValue("?", TrackNumber)
            Else
                cmd.Parameters.AddWithValue("?", InvNumber)
                cmd.Parameters.AddWithValue("?", SalesDatetime)
            End If
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("PaymentAdjustment") IsNot Nothing Then ds.Tables("PaymentAdjustment").Clear()
            da.Fill(ds, "PaymentAdjustment")
            oRpt.Subreports("PaymentAdjustment").SetDataSource(ds.Tables("PaymentAdjustment"))
            oRptPOS.Subreports("PaymentAdjustment").SetDataSource(ds.Tables("PaymentAdjustment"))

            ' Both reports get the same three parameters, so switching layouts needs no extra
            ' setup.
            oRpt.SetParameterValue("ReportText", ReportText)
            oRpt.SetParameterValue("PadPrint", PadPrint)
            oRpt.SetParameterValue("ReportLanguage", SystemLanguage)
            oRptPOS.SetParameterValue("ReportText", ReportText)
            oRptPOS.SetParameterValue("PadPrint", PadPrint)
            oRptPOS.SetParameterValue("ReportLanguage", SystemLanguage)
            ' PosPrint picks the layout in both paths. AutoPrint sends one copy straight to a
            ' printer, ignoring the copies box, while otherwise a maximized viewer opens as a
            ' child of MDIForm.
            If AutoPrint Then
                If PosPrint Then
                    ReportByPOSPrinter(oRptPOS, 1)
                Else
                    ReportByRegularPrinter(oRpt, 1)
                End If
            Else
                Dim RptView As New Report
                If PosPrint Then RptView.CrystalReportViewer1.ReportSource = oRptPOS Else RptView.CrystalReportViewer1.ReportSource = oRpt
                RptView.WindowState = FormWindowState.Maximized
                RptView.MdiParent = MDIForm
                RptView.Show()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub ButtonSalePrint_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSalePrint.Click
        Dim InvSearch As New SearchInvoice
        ' Shown modally, so this form waits until the search dialog closes.
        InvSearch.ShowDialog()
    End Sub
    Private Sub TextBoxReturnAmount_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxReturnAmount.TextChanged
        ' The return amount is mirrored to the display box before the totals are recalculated.
        TextBoxReturnAmountDisplay.Text = TextBoxReturnAmount.Text
        salescalculatetotal()
    End Sub
    Private Sub TextBoxTotalQuantity_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxTotalQuantity.TextChanged
        LabelQty.Text = TextBoxTotalQuantity.Text
    End Sub
    Private Sub CheckBoxProductDetails_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxProductDetails.CheckedChanged
        LabelOfferMessage.Visible = CheckBoxProductDetails.Checked
    End Sub
    Private Sub FormReShape()

        ' The name column takes whatever width the fixed columns leave, minus a 50-pixel margin;
        ' for example, a 1000-pixel grid with 700 pixels of other columns gives 250. A width below
        ' the column's MinimumWidth throws ArgumentOutOfRangeException.
        DataGridView2.Columns("PRODUCT_NAME").Width = DataGridView2.Width - DataGridView2.Columns("PRODUCT_CODE").Width - DataGridView2.Columns("PRODUCT_SALES_PRICE").Width - DataGridView2.Columns("PRODICT_RED_LEVEL").Width - DataGridView2.Columns("PRODUCT_STYLE").Width - DataGridView2.Columns("PRODUCT_MODEL").Width - DataGridView2.Columns("PRODUCT_CATEGORY").Width - DataGridView2.Columns("STOCK").Width - 50
        DataGridView2.Sort(DataGridView2.Columns("PRODUCT_NAME"), System.ComponentModel.ListSortDirection.Ascending)

        ' Same rule for the sale grid, with a 60-pixel margin.
        DataGridView1.Columns("ITEM_NAME").Width = DataGridView1.Width - DataGridView1.Columns("ITEM_CODE").Width - DataGridView1.Columns("QTY").Width - DataGridView1.Columns("AMOUNT").Width - DataGridView1.Columns("Total").Width - DataGridView1.Columns("PRODICTREDLEVEL").Width - DataGridView1.Columns("DG1_Stock").Width - DataGridView1.Columns("ExpireDate").Width - DataGridView1.Columns("VAT").Width - DataGridView1.Columns("VATP").Width - 60


    End Sub
    Private Sub Sales_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Running the layout in Shown rather than Load uses the grids' final on-screen widths.
        FormReShape()
        DisplayStatus = 1

        ' The Bangla box is checked only when SystemLanguage is BN.
        CheckBoxBangla.Checked = IIf(SystemLanguage = "BN", True, False)

    End Sub
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The grid reuses one editing control across cells, so the handlers are removed first;
        ' without this, each edit would attach another copy and fire them several times.
        Dim etb As TextBox = TryCast(e.Control, TextBox)
        If etb IsNot Nothing Then
            RemoveHandler etb.PreviewKeyDown, AddressOf TextBoxQty_PreviewKeyDown
            RemoveHandler etb.TextChanged, AddressOf TextBoxQty_TextChanged
        End If
        ' Handlers are attached only while a QTY cell is edited, and the editor starts with the
        ' cell value, or 0 when that value is not numeric.
        If DataGridView1.CurrentCell.ColumnIndex = DataGridView1.Columns("QTY").Index Then

            Dim tb As TextBox = e.Control
            tb.Text = IIf(IsNumeric(DataGridView1.CurrentCell.Value), DataGridView1.CurrentCell.Value, 0)
            AddHandler tb.PreviewKeyDown, AddressOf TextBoxQty_PreviewKeyDown
            AddHandler tb.TextChanged, AddressOf TextBoxQty_TextChanged
        End If
    End Sub
    Private Sub TextBoxQty_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Every keystroke writes the text to the cell and passes the current row index and 0 to
        ' recalculateqty, so totals follow typing live.
        DataGridView1.CurrentCell.Value = sender.text
        recalculateqty(DataGridView1.CurrentRow.Index, 0)
    End Sub
    Private Sub TextBoxQty_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        ' Enter sends focus back to item entry: LastPosition 0 returns to the cleared name combo
        ' box, and any other value returns to the cleared manual code box.
        If e.KeyCode = Keys.Enter Then
            If LastPosition = 0 Then
                ComboBoxItemName.Text = ""
                ComboBoxItemName.Focus()
            Else
                TextBoxItemCodeManual.Text = ""
                TextBoxItemCodeManual.Focus()
            End If

        End If
    End Sub
    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        If DataGridView1.Rows.Count > 0 Then
            ' Serial numbers are rewritten as 1 to n; for example, removing the second of three
            ' rows renumbers them 1 and 2.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1("SN", i).Value = i + 1
            Next i
        End If
        ' -1 is passed as the row argument after removal, where no single row applies.
        recalculateqty(-1, 0)
    End Sub
    Private Sub ButtonProductReturn_Click(sender As System.Object, e As System.EventArgs) Handles ButtonProductReturn.Click
        Dim StockInProduct As New StockInProductReturn
        StockInProduct.TopMost = True
        StockInProduct.Text = "Product return in sale"
        ' The return form writes the returned amount into the global box, which is this form's.
        TextBoxProductReturnAmountGlobal = TextBoxReturnAmount
        ' When the dialog writes into the shared box, that box's TextChanged handler mirrors the
        ' value and reruns the totals.
        StockInProduct.ShowDialog()

    End Sub
    Private Sub TextBoxTotalDue_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxTotalDue.TextChanged
        ' CInt rounds halves to even, so 12.50 is spelled as twelve; text that is not numeric
        ' throws before the labels update.
        LabelMessage.Text = NumberToWords(CInt(TextBoxTotalDue.Text))
        LabelTotalDue.Text = TextBoxTotalDue.Text
        showTotalCredit()
    End Sub
    Private Sub showTotalCredit()
        Dim pTotalCredit As Double
        ' Val stops at the first comma, so Val("1,500") would give 1; commas are stripped first.
        ' Credit is due minus cash minus check, rounded to 2 places; for example, 1,500 - 1,000 -
        ' 200 gives 300. Bank card amounts are not subtracted.
        pTotalCredit = Math.Round(Val(TextBoxTotalDue.Text.Replace(",", "")) - Val(TextBoxCashAmount.Text.Replace(",", "")) - Val(TextBoxCheckAmount.Text.Replace(",", "")), 2)
        ' A negative credit, when payments exceed the amount due, is shown as 0.
        LabelTotalCredit.Text = IIf(pTotalCredit > 0, pTotalCredit, 0)
    End Sub

    ''' <summary>
    ''' Prints the report on the POS printer, copies being a number or its text, as
    ''' ReportByRegularPrinter prints on the regular one.
    ''' </summary>
    Private Sub ReportByPOSPrinter(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal copies As Object)
        Report.PrintOptions.ApplyPageMargins(Report.PrintOptions.PageMargins)
        If PosPrinterName <> "" Then Report.PrintOptions.PrinterName = PosPrinterName
        ' Val reads the leading number from the copies value, so "2" or "2 copies" gives 2, and
        ' text with no leading digits gives 0.
        Report.PrintToPrinter(CInt(Val(copies)), False, 0, 0)
    End Sub
End Class
