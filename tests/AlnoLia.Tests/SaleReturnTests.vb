Imports System.Reflection

''' <summary>A customer brings back part of an earlier POS sale (StockInProductReturn, opened from the sale screen).</summary>
Public Class SaleReturnTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub TwoOfThreeUnitsSoldComeBackIntoStock()
        TestDatabase.Fresh()
        ' Invoice 1 as SaveSales leaves it: three units of P001 at 50 (cost 30) sold from batch 1, seven left.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 7, 2, 1)")
        ' One remain row per unit in stock, seven in all, so the stock count and the rows agree
        ' before the return.
        For i As Integer = 1 To 7
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-01-01 00:00:00', '2028-01-01 00:00:00')")
        Next
        Dim saleDate As String = Now.ToString("yyyy-MM-dd") & " 10:00:00"
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALES_PERSON, Discount, TOTAL_AMOUNT, ENTRY_BY, SALE_AMOUNT, DISCOUNT_AMOUNT, CASH_AMOUNT, BANK_CARD_AMOUNT, CHECK_AMOUNT, CustomerName, SALES_STATUS, TrackNumber) values (1, '" & saleDate & "', 'admin', 0, 150, 'admin', 150, 0, 200, 0, 0, 'Walk-in', 'A', '')")
        TestDatabase.Scalar("insert into SALES_ITEMS (INVOICE_NUMBER, SALES_DATE, ITEM_CODE, QTY, AMT, CostAmount, ReceiveDate, ExpireDate, VAT, BATCH) values (1, '" & saleDate & "', 'P001', 3, 50, 30, '2026-01-01 00:00:00', '2028-01-01 00:00:00', 0, '1')")
        ' Opened as SalesLotWise's Product Return button opens it; the user's steps run once the dialog shows.
        TotalReturnAmount = 0
        ' These shared values outlive the form, so they are set before it opens. The new text box
        ' is where the refund total lands, and it is read after the dialog closes.
        NumberOfProductReturned = 0
        TextBoxProductReturnAmountGlobal = New TextBox
        ' Holds any failure raised inside the Shown handler, so it can be rethrown once ShowDialog
        ' returns.
        Dim failure As Exception = Nothing
        Using prompts As New Prompts(DialogResult.Yes), form As New StockInProductReturn
            form.Text = "Product return in sale"
            ' ShowDialog blocks until the form closes, so the user's steps must run from Shown,
            ' inside the dialog's own message loop.
            AddHandler form.Shown, Sub()
                Try
                    Part(Of TextBox)(form, "TextBoxSearchInvoiceNo").Text = "1"
                    Part(Of Button)(form, "ButtonShowSales").PerformClick()
                    Dim sales As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                    Assert.Equal(1, sales.Rows.Count)
                    sales.CurrentCell = sales("PRODUCT_NAME", 0)
                    ' A double click on row 0's header (column -1) moves the sold line into the
                    ' return grid. The handler is private, so it is called through reflection.
                    form.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {sales, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
                    Dim returns As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
                    returns("RETURN_QUNTITY", 0).Value = 2
                    ' Returning 2 of the 3 units at 50 gives 100.00.
                    Assert.Equal("100.00", returns("RETURN_AMOUNT", 0).Value)
                    Part(Of Button)(form, "btnSave").PerformClick()
                Catch ex As Exception
                    failure = ex
                    ' Closing the form ends ShowDialog. Without it, a failed step would leave the
                    ' dialog open and the test waiting forever.
                    form.Close()
                End Try
            End Sub
            form.ShowDialog()
            ' Rethrown outside the handler, so a failed step fails the test itself.
            If failure IsNot Nothing Then Throw failure
            Assert.Equal({"Do you want to return?", "Product Returned."}, prompts.Messages.ToArray())
        End Using
        ' The refund total reaches the shared text box as 100.
        Assert.Equal("100", TextBoxProductReturnAmountGlobal.Text)
        ' Expected values: quantity 2, price 50, invoice 1, refund 100, ReturnAmountCash 0, cost
        ' 30 taken from the sale item, batch 1, entered by admin.
        Assert.Equal("P001 2 50 1 100 0 30 1 admin", TestDatabase.Scalar("select PRODUCT_CODE || ' ' || QUANTITY || ' ' || SALE_PRICE || ' ' || SaleInvoiceNo || ' ' || ReturnAmount || ' ' || ReturnAmountCash || ' ' || COST_PRICE || ' ' || BATCH || ' ' || ENTRY_BY from STOCK_IN_PRODUCT_RETURN where SALE_DATE = '" & saleDate & "'"))
        ' The 7 units on hand plus the 2 returned give 9.
        Assert.Equal(9L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        ' Two new remain rows, with rowids above the seven seeded, one per returned unit. Each
        ' carries the sold batch's price and dates.
        Assert.Equal(2L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code = 'P001' and BATCH = '1' and Price = 30 and ExpireDate like '2028-01-01%' and Receive_Date like '2026-01-01%' and rowid > 7"))
    End Sub

    <Fact>
    Public Sub AReturnPickedByTheKeyboardIsTakenBackOnlyWhenConfirmed()
        TestDatabase.Fresh()
        Dim saleDate As String = Now.ToString("yyyy-MM-dd") & " 10:00:00"
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_STOCK_IN_HAND) values ('P001', 'Green Tea', 9)")
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, TOTAL_AMOUNT, SALE_AMOUNT, DISCOUNT_AMOUNT, CASH_AMOUNT, SALES_STATUS) values (1, '" & saleDate & "', 150, 150, 0, 200, 'A')")
        ' An earlier return of 2 units is already recorded, and those units are counted in the 9
        ' on hand.
        TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RETURN (PRODUCT_CODE, SALE_DATE, SALE_PRICE, RETURN_DATE, ENTRY_BY, QUANTITY, SaleInvoiceNo, ReturnAmount, ReturnAmountCash, BATCH, ENTRY_ON) values ('P001', '" & saleDate & "', 50, '" & Now.ToString("yyyy-MM-dd") & " 11:00:00', 'admin', 2, '1', 100, 0, '1', '" & Now.ToString("yyyy-MM-dd") & " 11:00:05')")
        ' The No pass must leave the database unchanged, so the Yes pass starts from the same
        ' data.
        For Each answer As DialogResult In {DialogResult.No, DialogResult.Yes}
            Using prompts As New Prompts(answer), form As New StockInProductReturn
                form.Show()
                Part(Of DateTimePicker)(form, "DTPFrom").Value = Now.Date
                Part(Of DateTimePicker)(form, "DateTimePickerTimeFrom").Value = Now.Date
                Part(Of DateTimePicker)(form, "DTPTo").Value = Now.Date
                ' 86399 seconds is one second short of a day. The window therefore covers all of
                ' today, including the 10:00 sale and the 11:00 return.
                Part(Of DateTimePicker)(form, "DateTimePickerTimeTo").Value = Now.Date.AddSeconds(86399)
                Part(Of Button)(form, "ButtonShow").PerformClick()
                Dim returns As DataGridView = Part(Of DataGridView)(form, "DataGridViewMaterialReceive")
                ' Picked by the keyboard, not by its header; the Delete key raises what Windows raises.
                returns.CurrentCell = returns("ReturnQty", 0)
                ' Mirrors the grid's own Delete-key sequence: the deleting event, removal only if
                ' it was not cancelled, then the deleted event.
                Dim deleting As New DataGridViewRowCancelEventArgs(returns.Rows(0))
                returns.GetType().GetMethod("OnUserDeletingRow", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(returns, {deleting})
                If Not deleting.Cancel Then
                    returns.Rows.RemoveAt(0)
                    returns.GetType().GetMethod("OnUserDeletedRow", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(returns, {New DataGridViewRowEventArgs(deleting.Row)})
                End If
                ' Answering No cancels the deletion and keeps the row; Yes lets it go.
                Assert.Equal(If(answer = DialogResult.No, 1, 0), returns.Rows.Count)
            End Using
            ' No leaves one return and stock at 9. Yes removes the return and takes its 2 units
            ' back out of stock, leaving 7.
            Assert.Equal(If(answer = DialogResult.No, "1 9", "0 7"), TestDatabase.Scalar("select (select count(*) from STOCK_IN_PRODUCT_RETURN) || ' ' || PRODUCT_STOCK_IN_HAND from PRODUCT"))
        Next
    End Sub

    <Fact>
    Public Sub ARefundOfAThousandOrMoreIsLoweredWhenTheDiscountIsRaised()
        TestDatabase.Fresh()
        ' Invoice 2: two units of P002 at 600.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND) values ('P002', 'Rice Cooker', 600, 400, 0, 1, 3)")
        Dim saleDate As String = Now.ToString("yyyy-MM-dd") & " 10:00:00"
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALES_PERSON, Discount, TOTAL_AMOUNT, ENTRY_BY, SALE_AMOUNT, DISCOUNT_AMOUNT, CASH_AMOUNT, BANK_CARD_AMOUNT, CHECK_AMOUNT, CustomerName, SALES_STATUS, TrackNumber) values (2, '" & saleDate & "', 'admin', 0, 1200, 'admin', 1200, 0, 500, 0, 0, 'Walk-in', 'A', '')")
        TestDatabase.Scalar("insert into SALES_ITEMS (INVOICE_NUMBER, SALES_DATE, ITEM_CODE, QTY, AMT, CostAmount, ReceiveDate, ExpireDate, VAT, BATCH) values (2, '" & saleDate & "', 'P002', 2, 600, 400, '2026-01-01 00:00:00', '2028-01-01 00:00:00', 0, '1')")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockInProductReturn
            form.Show()
            Part(Of TextBox)(form, "TextBoxSearchInvoiceNo").Text = "2"
            Part(Of Button)(form, "ButtonShowSales").PerformClick()
            Dim sales As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            sales.CurrentCell = sales("PRODUCT_NAME", 0)
            form.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {sales, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            Dim returns As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            returns("RETURN_QUNTITY", 0).Value = 2
            ' 2 × 600 gives 1,200.00, shown with a group separator.
            Assert.Equal("1,200.00", returns("RETURN_AMOUNT", 0).Value)
            ' A 10% discount is granted on the returned units: the refund falls to 1,080.
            returns("RETURN_DISCOUNT_P", 0).Value = 10
            ' 10% off 1200 is 120, giving 1,080.00. The recomputation has to start from an amount
            ' that is displayed with a separator.
            Assert.Equal("1,080.00", returns("RETURN_AMOUNT", 0).Value)
            Part(Of Button)(form, "btnSave").PerformClick()
            Assert.Equal({"Do you want to return?", "Product Returned."}, prompts.Messages.ToArray())
        End Using
        ' The saved refund is the discounted 1080, not 1200.
        Assert.Equal("P002 2 1080", TestDatabase.Scalar("select PRODUCT_CODE || ' ' || QUANTITY || ' ' || ReturnAmount from STOCK_IN_PRODUCT_RETURN"))
    End Sub
End Class
