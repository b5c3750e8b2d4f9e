Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Inventory_PaymentAdjustmentMultiInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' What is still due on each sale: the sale amount less what was paid at the counter (change
    ''' given back excepted) and the adjustments received since. Void sales are left out.
    ''' </summary>
    Const DueSql As String = "select s.TrackNumber, coalesce(s.CustomerName,'') as CustomerName, s.INVOICE_NUMBER, s.SALES_DATE, coalesce(s.SALE_AMOUNT,0) as Total, coalesce(s.DISCOUNT_AMOUNT,0)+coalesce(s.CustomerDiscountAmount,0) as Discounts, coalesce(s.VAT_AMOUNT,0) as VAT, coalesce(s.RETURN_AMOUNT,0) as ReturnAmount, " &
        "(select coalesce(sum(PaymentAmount),0) from PaymentAdjustment a where a.InvoiceNumber=s.INVOICE_NUMBER and a.SalesDate=s.SALES_DATE and a.AdjustmentType='Special Discount') as SpecialDiscountOnPayment, " &
        "coalesce(s.SALE_AMOUNT,0) - (coalesce(s.CASH_AMOUNT,0)+coalesce(s.BANK_CARD_AMOUNT,0)+coalesce(s.CHECK_AMOUNT,0) - case when coalesce(s.CashBack,0) > 0 then s.CashBack else 0 end) - (select coalesce(sum(PaymentAmount),0) from PaymentAdjustment a where a.InvoiceNumber=s.INVOICE_NUMBER and a.SalesDate=s.SALES_DATE) as Credit " &
        "from SALES s where coalesce(s.SALES_STATUS,'A') <> 'V' and s.SALES_DATE between ? and ? order by s.SALES_DATE"

    Private Sub Inventory_PaymentAdjustmentMultiInvoice_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The sale range starts one month before saleDateFrom's date so older unpaid sales are
        ' listed, while the adjustment range starts on that date itself. A saleDateFrom on the
        ' 15th lists sales from the 15th of the month before.
        DateTimePickerSaleDateFrom.Value = saleDateFrom.Date.AddMonths(-1)
        DateTimePickerSaleDateTo.Value = saleDateTo.Date
        DateTimePickerAdjustmentFrom.Value = saleDateFrom.Date
        DateTimePickerAdjustmentTo.Value = saleDateTo.Date
        DateTimePickerAdjustmentDate.Value = saleDateFrom
        ' An empty type list is left without a selection, because SelectedIndex 0 would throw.
        ' Selecting an item fires ComboBoxAdjustmentType_SelectedIndexChanged, which sets whether
        ' the bank account can be chosen.
        If ComboBoxAdjustmentType.Items.Count > 0 Then ComboBoxAdjustmentType.SelectedIndex = 0
        ' ComboBoxItemName_SelectedIndexChanged reads the row of this table at the combo's
        ' SelectedIndex, so it relies on the combo listing these rows in this order.
        da.SelectCommand = New OleDbCommand("select Product_Code, Product_Name, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST from PRODUCT where PRODUCT_ACTIVE=1 order by Product_Name", Conn)
        If ds.Tables("AddItemProduct") IsNot Nothing Then ds.Tables("AddItemProduct").Clear()
        da.Fill(ds, "AddItemProduct")
        PopulateComboV2(ComboBoxItemName, ds.Tables("AddItemProduct"), "Product_Name", "Product_Code")
    End Sub

    Private Sub Inventory_PaymentAdjustmentMultiInvoice_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ButtonShow.PerformClick()
        Button1.PerformClick()
    End Sub

    ''' <summary>The sales of the period with something still due (DataGridView1) and the settled ones (DataGridViewNoDue).</summary>
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        cmd = New OleDbCommand(DueSql, Conn)
        ' The from bound is the from date joined as text with the time of
        ' DateTimePickerSaleTimeFrom, so sales earlier that day are left out. The to bound is the
        ' last second of the to day. CDate parses both under the current culture, and they fill
        ' DueSql's two ? in this order.
        cmd.Parameters.AddWithValue("@DateFrom", CDate(DateTimePickerSaleDateFrom.Value.Date & " " & DateTimePickerSaleTimeFrom.Value.ToLongTimeString))
        cmd.Parameters.AddWithValue("@DateTo", CDate(DateTimePickerSaleDateTo.Value.Date & " 23:59:59"))
        da.SelectCommand = cmd
        If ds.Tables("DueInvoices") IsNot Nothing Then ds.Tables("DueInvoices").Clear()
        da.Fill(ds, "DueInvoices")
        DataGridView1.Rows.Clear()
        DataGridViewNoDue.Rows.Clear()
        For Each sale As DataRow In ds.Tables("DueInvoices").Rows
            ' A Credit above 0.001 counts as due; zero, negative values and rounding leftovers go
            ' to the settled grid. Example: Total 100, paid 60 at the counter and 40 adjusted
            ' gives Credit 0 and DataGridViewNoDue; 30 adjusted gives 10 and DataGridView1.
            Dim grid As DataGridView = If(Val(sale("Credit") & "") > 0.001, DataGridView1, DataGridViewNoDue)
            ' The settled grid's columns have the same names with a trailing 1, so n picks the
            ' set: Credit in DataGridView1, Credit1 in DataGridViewNoDue.
            Dim n As String = If(grid Is DataGridView1, "", "1")
            Dim i As Integer = grid.Rows.Add()
            grid("SelectInvoice" & n, i).Value = False
            grid("TrackNumber" & n, i).Value = sale("TrackNumber")
            grid("Customer" & n, i).Value = sale("CustomerName")
            grid("Invoice" & n, i).Value = sale("INVOICE_NUMBER")
            grid("SaleDates" & n, i).Value = sale("SALES_DATE")
            ' Credit is rounded to two places here. ShowSelection, the track totals and
            ' btnSave_Click all read this rounded value.
            grid("Credit" & n, i).Value = Math.Round(Val(sale("Credit") & ""), 2)
            grid("Total" & n, i).Value = sale("Total")
            grid("Discounts" & n, i).Value = sale("Discounts")
            grid("SpecialDiscountOnPayment" & n, i).Value = sale("SpecialDiscountOnPayment")
            grid("VAT" & n, i).Value = sale("VAT")
            grid("ReturnAmount" & n, i).Value = sale("ReturnAmount")
        Next
        ShowSelection()
    End Sub

    ''' <summary>The ticked invoices: their numbers, total and what is due on them.</summary>
    Private Sub ShowSelection()
        Dim Invoices As New List(Of String), Total As Double = 0, Credit As Double = 0
        For Each row As DataGridViewRow In DataGridView1.Rows
            If CBool(If(row.Cells("SelectInvoice").Value, False)) Then
                Invoices.Add(row.Cells("Invoice").Value & "")
                Total += Val(row.Cells("Total").Value & "")
                Credit += Val(row.Cells("Credit").Value & "")
            End If
        Next
        TextBoxInvoiceNo.Text = String.Join(",", Invoices)
        TextBoxTotalAmount.Text = Total
        ' Paid is the ticked totals less what is still due on them. Totals 500 and 300 with dues
        ' 120 and 0 give Total 800, Credit 120 and Paid 680. Setting the credit box also refreshes
        ' the New Credit label.
        TextBoxPaidAmount.Text = Total - Credit
        TextBoxCreditAmount.Text = Credit
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Only a change in the tick column of a data row refreshes the totals.
        If e.RowIndex >= 0 AndAlso DataGridView1.Columns(e.ColumnIndex).Name = "SelectInvoice" Then ShowSelection()
    End Sub

    ''' <summary>A tick is committed at once, so the selection follows it.</summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A checkbox cell otherwise stays in edit mode and raises CellValueChanged only when the
        ' cell is left. Committing here lets the totals follow each click.
        If e.RowIndex >= 0 AndAlso DataGridView1.Columns(e.ColumnIndex).Name = "SelectInvoice" Then DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks are ignored. Any other cell makes its column the one
        ' TextBoxSearchValue_TextChanged filters on.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        col = e.ColumnIndex
    End Sub

    Private Sub LabelSelectAll_Click(sender As Object, e As EventArgs) Handles LabelSelectAll.Click
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' Only rows the current search shows are ticked; ticks on hidden rows stay as they
            ' were, and ShowSelection still counts them.
            If row.Visible AndAlso Not row.IsNewRow Then row.Cells("SelectInvoice").Value = True
        Next
        ShowSelection()
    End Sub

    ''' <summary>What stays due after the payment and the special discount.</summary>
    Private Sub TextBoxPayment_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPayment.TextChanged, TextBoxSpecialDiscount.TextChanged, TextBoxCreditAmount.TextChanged
        ' Val reads the leading number of each box, so an empty box counts as 0. Example: due
        ' 1000, payment 600 and special discount 50 give New Credit: 350.00.
        LabelNewCredit.Text = "New Credit: " & (Val(TextBoxCreditAmount.Text) - Val(TextBoxPayment.Text) - Val(TextBoxSpecialDiscount.Text)).ToString("N2")
    End Sub

    Private Sub TextBoxInvoiceNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxInvoiceNo.TextChanged
        LabelInvoices.Text = "Invoices (" & If(TextBoxInvoiceNo.Text = "", 0, TextBoxInvoiceNo.Text.Split(","c).Length) & ")"
    End Sub

    ''' <summary>A bank payment names the account it went into; cash, credit note and tax take none.</summary>
    Private Sub ComboBoxAdjustmentType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxAdjustmentType.SelectedIndexChanged
        ComboBoxBankAccount.Enabled = ComboBoxAdjustmentType.Text = "Bank"
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' The text is wrapped in * for Like so it matches anywhere in the cell, and [ becomes [[]
        ' so it is taken literally, while ? and # still act as pattern characters. Both sides are
        ' upper-cased, and empty text matches every row.
        SearchValue = "*" & TextBoxSearchValue.Text.ToUpper.Replace("[", "[[]") & "*"
        For Each row As DataGridViewRow In DataGridView1.Rows
            row.Visible = (row.Cells(col).Value & "").ToUpper Like SearchValue
        Next
    End Sub

    ''' <summary>The sales of a track number: only they are listed, with what is due and was returned on them.</summary>
    Private Sub TextBoxSearchTrack_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchTrack.TextChanged
        Dim Due As Double = 0, Returned As Double = 0
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' An empty box shows every row; otherwise the track number must match exactly. This
            ' filter and the text search both set Visible, so the one changed last decides.
            row.Visible = TextBoxSearchTrack.Text = "" OrElse row.Cells("TrackNumber").Value & "" = TextBoxSearchTrack.Text
            ' Due and returned amounts are summed only while a track number is given, so an empty
            ' box shows 0 and 0.
            If row.Visible AndAlso TextBoxSearchTrack.Text <> "" Then Due += Val(row.Cells("Credit").Value & "") : Returned += Val(row.Cells("ReturnAmount").Value & "")
        Next
        TextBoxTrackDue.Text = Due
        TextBoxTrackReturn.Text = Returned
    End Sub

    ''' <summary>
    ''' The payment is spread over the ticked invoices, oldest first, each taking at most what is due
    ''' on it, under one receipt number; a special discount is kept the same way.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The invoice box is built from the ticks, so an empty box means nothing is ticked.
        If TextBoxInvoiceNo.Text = "" Then
            MessageBox.Show("Please select the sales record.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A payment or a special discount alone is enough; if both are zero the save stops here.
        If Val(TextBoxPayment.Text) <= 0 AndAlso Val(TextBoxSpecialDiscount.Text) <= 0 Then
            MessageBox.Show("Please enter the amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBoxPayment.Focus()
            Exit Sub
        End If
        ' The 0.001 allows for rounding: with 100.00 due, 90 paid plus 10 discount passes, while
        ' 90 plus 10.01 does not.
        If Val(TextBoxPayment.Text) + Val(TextBoxSpecialDiscount.Text) > Val(TextBoxCreditAmount.Text) + 0.001 Then
            MessageBox.Show("Amount is more than the due.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBoxPayment.Focus()
            Exit Sub
        End If
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The receipt number is one more than the largest numeric ReceiptNumber, with non-numeric
        ' ones skipped: receipts 7, 12 and R5 give 13. Every row of this save shares it.
        Dim ReceiptNo As String = CStr(Val(GetSingleData("PaymentAdjustment", "ReceiptNo", "select max(cast(ReceiptNumber as numeric(18,0))) as ReceiptNo from PaymentAdjustment where isnumeric(ReceiptNumber)=1")) + 1)
        Dim SaveCommand As New OleDbCommand("", Conn), Sql As String = ""
        Dim Payment As Double = Val(TextBoxPayment.Text), Discount As Double = Val(TextBoxSpecialDiscount.Text)
        ' Only ticked due rows are used, oldest sale first, so the earliest dues are settled
        ' first. CDate needs each ticked row to hold a sale date.
        For Each row As DataGridViewRow In DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(If(r.Cells("SelectInvoice").Value, False))).OrderBy(Function(r) CDate(r.Cells("SaleDates").Value))
            Dim Due As Double = Val(row.Cells("Credit").Value & "")
            ' On each invoice the discount is applied first, and the payment covers what the
            ' discount left. Example: dues 100 then 50, discount 30, payment 100: the first
            ' invoice takes 30 discount and 70 paid, the second 0 and 30.
            Dim Taken As Double = Math.Min(Discount, Due), Paid As Double = Math.Min(Payment, Due - Math.Min(Discount, Due))
            Discount -= Taken
            Payment -= Paid
            ' Each invoice yields up to two rows. One is a Special Discount row, which DueSql
            ' reports as SpecialDiscountOnPayment and, like any adjustment, subtracts from Credit.
            ' The other is a row of the chosen type with the bank account and details.
            For Each part In {New With {.Amount = Taken, .Type = "Special Discount", .Details = TextBoxSpecialDiscountFor.Text},
                              New With {.Amount = Paid, .Type = ComboBoxAdjustmentType.Text, .Details = Trim(ComboBoxBankAccount.Text & " " & TextBoxPaymentDetails.Text)}}
                ' A zero share inserts nothing, so an invoice the money did not reach gets no row.
                If part.Amount <= 0 Then Continue For
                Sql &= "INSERT INTO PaymentAdjustment (InvoiceNumber, SalesDate, PaymentAmount, AdjustmentType, ReceiptNumber, AdjustmentDate, PaymentDetails, EntryBy, EntryOn) VALUES (?,?,?,?,?,?,?,?,getdate());"
                ' Eight values are added per INSERT, in the order of its ?, as each statement is
                ' appended, so the positional parameters line up across the single command. Only
                ' the adjustment date's date part is stored.
                For Each Value As Object In {row.Cells("Invoice").Value & "", row.Cells("SaleDates").Value, part.Amount, part.Type, ReceiptNo, DateTimePickerAdjustmentDate.Value.Date, part.Details, UserName}
                    SaveCommand.Parameters.AddWithValue("?", Value)
                Next
            Next
        Next
        SaveCommand.CommandText = Sql
        Conn.Open()
        Try
            cmdresults = SaveCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' The new number goes into the receipt box so ButtonPrintMoneyReceipt_Click can print it
        ' at once.
        TextBoxReceiptNo.Text = ReceiptNo
        MessageBox.Show("Amount Received", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        TextBoxPayment.Text = ""
        TextBoxSpecialDiscount.Text = ""
        ' Relisting moves fully settled invoices to the settled grid and clears every tick.
        ButtonShow.PerformClick()
        Button1.PerformClick()
    End Sub

    ''' <summary>The adjustments received from the date to the date.</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Lists the adjustments whose date lies in the range, in the order they were entered.
        cmd = New OleDbCommand("select InvoiceNumber, SalesDate, ReceiptNumber, AdjustmentDate, PaymentAmount, AdjustmentType, EntryBy, EntryOn from PaymentAdjustment where AdjustmentDate between ? and ? order by EntryOn", Conn)
        cmd.Parameters.AddWithValue("@DateFrom", DateTimePickerAdjustmentFrom.Value.Date)
        ' The from bound is midnight and the to bound is the last second of the to day.
        cmd.Parameters.AddWithValue("@DateTo", CDate(DateTimePickerAdjustmentTo.Value.Date & " 23:59:59"))
        Dim Adjustments As New DataTable
        da.SelectCommand = cmd
        da.Fill(Adjustments)
        DataGridView2.Rows.Clear()
        For Each a As DataRow In Adjustments.Rows
            Dim i As Integer = DataGridView2.Rows.Add()
            ' Grid columns pair with the select's columns by position through k, so this list must
            ' keep the select's order. The grid's PaymentEntryOn takes EntryOn.
            For Each c In {"InvoiceNo", "SalesDate", "ReceiptNumber", "AdjustmentDate", "PaymentAmount", "AdjustmentType", "EntryBy", "PaymentEntryOn"}.Select(Function(n, k) New With {n, k})
                DataGridView2(c.n, i).Value = a(c.k)
            Next
        Next
    End Sub

    ''' <summary>Deleting an adjustment row takes that amount off the receipt after confirmation.</summary>
    Private Sub DataGridView2_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridView2.UserDeletingRow
        ' Answering No cancels the removal, so the grid keeps the row.
        If MessageBox.Show("Are you sure to delete this record?", belnelor, MessageBoxButtons.YesNo) = DialogResult.No Then e.Cancel = True : Exit Sub
        ' Every PaymentAdjustment row equal to the grid row in these five values is removed. The
        ' values are bound in the order of the where clause.
        cmd = New OleDbCommand("DELETE FROM PaymentAdjustment WHERE InvoiceNumber=? AND SalesDate=? AND ReceiptNumber=? AND AdjustmentType=? AND PaymentAmount=?", Conn)
        For Each c In {"InvoiceNo", "SalesDate", "ReceiptNumber", "AdjustmentType", "PaymentAmount"}
            cmd.Parameters.AddWithValue("?", e.Row.Cells(c).Value)
        Next
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' On failure the removal is cancelled and the grid keeps the row.
            e.Cancel = True
        End Try
        Conn.Close()
        ' Only the due list is reloaded, and there the deleted amount shows as due again.
        ButtonShow.PerformClick()
    End Sub

    ''' <summary>The money receipt of receipt number TextBoxReceiptNo: each invoice it settled and the amount.</summary>
    Private Sub ButtonPrintMoneyReceipt_Click(sender As Object, e As EventArgs) Handles ButtonPrintMoneyReceipt.Click
        If TextBoxReceiptNo.Text = "" Then
            MessageBox.Show("Provide receipt number.", belnelor)
            Exit Sub
        End If
        ' Each adjustment row of the receipt is joined to its sale by invoice number and sale
        ' date. An invoice with both a discount and a payment therefore prints two lines, and the
        ' company title repeats on every line.
        cmd = New OleDbCommand("select a.ReceiptNumber, a.AdjustmentDate, a.InvoiceNumber, a.SalesDate, a.PaymentAmount, a.AdjustmentType, a.PaymentDetails, a.EntryBy, s.CustomerId, s.CustomerName, s.CustomerAddress, s.SALE_AMOUNT, (select max(COMPANY_TITLE) from COMPANY) as Company from PaymentAdjustment a inner join SALES s on s.INVOICE_NUMBER=a.InvoiceNumber and s.SALES_DATE=a.SalesDate where a.ReceiptNumber=? order by a.SalesDate", Conn)
        cmd.Parameters.AddWithValue("@ReceiptNumber", TextBoxReceiptNo.Text)
        If ds.Tables("MoneyReceipt") IsNot Nothing Then ds.Tables("MoneyReceipt").Clear()
        da.SelectCommand = cmd
        da.Fill(ds, "MoneyReceipt")
        Dim Receipt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Receipt.Load(ResourcePath & "\Reports\CrystalReportInventoryMoneyReceipt.rpt")
        Receipt.SetDataSource(ds.Tables("MoneyReceipt"))
        Receipt.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
        ' The receipt's total with its fraction dropped goes to NumberToWords: shares of 70.40 and
        ' 30.75 sum to 101.15 and give 101.
        Receipt.SetParameterValue("InWords", NumberToWords(CLng(Math.Floor(ds.Tables("MoneyReceipt").AsEnumerable().Sum(Function(r) Val(r("PaymentAmount") & ""))))))
        Dim Viewer As New Report
        Viewer.CrystalReportViewer1.ReportSource = Receipt
        Viewer.WindowState = FormWindowState.Maximized
        Viewer.MdiParent = Me.MdiParent
        Viewer.Show()
    End Sub

    ''' <summary>A double-clicked sale is the one items are added to; its items are listed.</summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        TextBoxInvoiceForAddItem.Text = DataGridView1("Invoice", e.RowIndex).Value & ""
        ' The sale date is kept as text to the second, in year-month-day hour:minute:second form.
        ' ShowInvoiceItems and ButtonAddItem_Click pass that text back as the sale date.
        TextBoxSalesDateAddItem.Text = CDate(DataGridView1("SaleDates", e.RowIndex).Value).ToString("yyyy-MM-dd HH:mm:ss")
        ShowInvoiceItems()
    End Sub

    Private Sub ShowInvoiceItems()
        cmd = New OleDbCommand("select p.PRODUCT_NAME, i.QTY, i.ITEM_CODE, i.AMT, i.CostAmount from SALES_ITEMS i left join PRODUCT p on p.PRODUCT_CODE=i.ITEM_CODE where i.INVOICE_NUMBER=? and i.SALES_DATE=?", Conn)
        cmd.Parameters.AddWithValue("@Invoice", TextBoxInvoiceForAddItem.Text)
        cmd.Parameters.AddWithValue("@SalesDate", TextBoxSalesDateAddItem.Text)
        Dim Items As New DataTable
        da.SelectCommand = cmd
        da.Fill(Items)
        DataGridViewInvoiceItems.Rows.Clear()
        For Each item As DataRow In Items.Rows
            Dim i As Integer = DataGridViewInvoiceItems.Rows.Add()
            ' Grid columns pair with the select's columns by position: QTY to Item_Qty, ITEM_CODE
            ' to Item_Code, AMT to Item_Sale_Price and CostAmount to Item_Cost_Price.
            For Each c In {"PRODUCT_NAME", "Item_Qty", "Item_Code", "Item_Sale_Price", "Item_Cost_Price"}.Select(Function(n, k) New With {n, k})
                DataGridViewInvoiceItems(c.n, i).Value = item(c.k)
            Next
        Next
    End Sub

    Private Sub ComboBoxItemName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxItemName.SelectedIndexChanged
        If ComboBoxItemName.SelectedIndex < 0 OrElse ds.Tables("AddItemProduct") Is Nothing Then Exit Sub
        Dim item As DataRow = ds.Tables("AddItemProduct").Rows(ComboBoxItemName.SelectedIndex)
        TextBoxAddItemCode.Text = item("Product_Code") & ""
        TextBoxAddItemSalePrice.Text = item("PRODUCT_SALES_PRICE") & ""
        TextBoxAddItemCostPrice.Text = item("PRODUCT_UNIT_COST") & ""
    End Sub

    ''' <summary>
    ''' The item is added to the chosen sale as the sale screen adds one: a SALES_ITEMS line, the
    ''' stock taken out, and the sale's amount raised by it.
    ''' </summary>
    Private Sub ButtonAddItem_Click(sender As Object, e As EventArgs) Handles ButtonAddItem.Click
        Dim Qty As Double = Val(TextBoxAddQuantity.Text), Price As Double = Val(TextBoxAddItemSalePrice.Text)
        ' Val reads the leading number. A missing sale or item, or a quantity of zero or less,
        ' stops before the question.
        If TextBoxInvoiceForAddItem.Text = "" OrElse TextBoxAddItemCode.Text = "" OrElse Qty <= 0 Then
            MessageBox.Show("Select the sale, the item and its quantity.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Do you want to add this item?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Four statements run in one command. The first adds the item line with receive and expire
        ' dates of now, no VAT and no batch. The next two lower the stock and raise the sale's
        ' SALE_AMOUNT and TOTAL_AMOUNT by quantity times price, which raises its Credit in DueSql
        ' equally. The last calls the stock procedure for a sale.
        cmd = New OleDbCommand("INSERT INTO SALES_ITEMS ([INVOICE_NUMBER],[SALES_DATE],[ITEM_CODE],[QTY],[AMT],CostAmount,ReceiveDate,ExpireDate,VAT,BATCH) VALUES (?,?,?,?,?,?,getdate(),getdate(),0,'');" &
                               "update Product set PRODUCT_STOCK_IN_HAND=PRODUCT_STOCK_IN_HAND-? Where PRODUCT_CODE=?;" &
                               "update SALES set SALE_AMOUNT=coalesce(SALE_AMOUNT,0)+?, TOTAL_AMOUNT=coalesce(TOTAL_AMOUNT,0)+? where INVOICE_NUMBER=? and SALES_DATE=?;" &
                               "Exec spInventoryStockRemain @TransactionType='sale',@ItemCode=?,@qty=?,@ReceiveDate='1/1/2000',@CostPrice='0',@ExpireDate='1/1/2020',@Batch='',@ReceiveType='',@EntryBy=?,@ManualBatch='';", Conn)
        ' Fifteen values fill the fifteen ? in statement order: six for the item line, two for the
        ' stock, four for the sale and three for the procedure. AMT takes the unit price, while
        ' quantity 2 at 15.50 adds 31 to each sale amount.
        For Each Value As Object In {TextBoxInvoiceForAddItem.Text, TextBoxSalesDateAddItem.Text, TextBoxAddItemCode.Text, Qty, Price, Val(TextBoxAddItemCostPrice.Text), Qty, TextBoxAddItemCode.Text, Qty * Price, Qty * Price, TextBoxInvoiceForAddItem.Text, TextBoxSalesDateAddItem.Text, TextBoxAddItemCode.Text, Qty, Mid(UserName, 1, 10)}
            cmd.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ShowInvoiceItems()
        ButtonShow.PerformClick()
    End Sub

    Private Sub btnSave_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub
End Class
