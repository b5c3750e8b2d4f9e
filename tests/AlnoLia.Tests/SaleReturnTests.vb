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
        For i As Integer = 1 To 7
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-01-01 00:00:00', '2028-01-01 00:00:00')")
        Next
        Dim saleDate As String = Now.ToString("yyyy-MM-dd") & " 10:00:00"
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALES_PERSON, Discount, TOTAL_AMOUNT, ENTRY_BY, SALE_AMOUNT, DISCOUNT_AMOUNT, CASH_AMOUNT, BANK_CARD_AMOUNT, CHECK_AMOUNT, CustomerName, SALES_STATUS, TrackNumber) values (1, '" & saleDate & "', 'admin', 0, 150, 'admin', 150, 0, 200, 0, 0, 'Walk-in', 'A', '')")
        TestDatabase.Scalar("insert into SALES_ITEMS (INVOICE_NUMBER, SALES_DATE, ITEM_CODE, QTY, AMT, CostAmount, ReceiveDate, ExpireDate, VAT, BATCH) values (1, '" & saleDate & "', 'P001', 3, 50, 30, '2026-01-01 00:00:00', '2028-01-01 00:00:00', 0, '1')")
        ' Opened as SalesLotWise's Product Return button opens it; the user's steps run once the dialog shows.
        TotalReturnAmount = 0
        NumberOfProductReturned = 0
        TextBoxProductReturnAmountGlobal = New TextBox
        Dim failure As Exception = Nothing
        Using prompts As New Prompts(DialogResult.Yes), form As New StockInProductReturn
            form.Text = "Product return in sale"
            AddHandler form.Shown, Sub()
                Try
                    Part(Of TextBox)(form, "TextBoxSearchInvoiceNo").Text = "1"
                    Part(Of Button)(form, "ButtonShowSales").PerformClick()
                    Dim sales As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                    Assert.Equal(1, sales.Rows.Count)
                    sales.CurrentCell = sales("PRODUCT_NAME", 0)
                    form.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {sales, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
                    Dim returns As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
                    returns("RETURN_QUNTITY", 0).Value = 2
                    Assert.Equal("100.00", returns("RETURN_AMOUNT", 0).Value)
                    Part(Of Button)(form, "btnSave").PerformClick()
                Catch ex As Exception
                    failure = ex
                    form.Close()
                End Try
            End Sub
            form.ShowDialog()
            If failure IsNot Nothing Then Throw failure
            Assert.Equal({"Do you want to return?", "Product Returned."}, prompts.Messages.ToArray())
        End Using
        Assert.Equal("100", TextBoxProductReturnAmountGlobal.Text)
        Assert.Equal("P001 2 50 1 100 0 30 1 admin", TestDatabase.Scalar("select PRODUCT_CODE || ' ' || QUANTITY || ' ' || SALE_PRICE || ' ' || SaleInvoiceNo || ' ' || ReturnAmount || ' ' || ReturnAmountCash || ' ' || COST_PRICE || ' ' || BATCH || ' ' || ENTRY_BY from STOCK_IN_PRODUCT_RETURN where SALE_DATE = '" & saleDate & "'"))
        Assert.Equal(9L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        Assert.Equal(2L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code = 'P001' and BATCH = '1' and Price = 30 and ExpireDate like '2028-01-01%' and Receive_Date like '2026-01-01%' and rowid > 7"))
    End Sub
End Class