Imports System.Reflection

''' <summary>The POS sale (SalesLotWise): pick an item from stock, take the cash, save.</summary>
Public Class SalesTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ACashierSellsThreeUnitsFromStock()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 10, 2, 1)")
        For i As Integer = 1 To 10
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-01-0" & If(i > 5, 2, 1) & "', '2028-01-01')")
        Next
        Using prompts As New Prompts(DialogResult.Yes), form As New SalesLotWise
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = "admin"
            Part(Of TextBox)(form, "txtPassword").Text = "admin"
            Part(Of Button)(form, "ButtonLogin").PerformClick()
            Assert.Equal("Logout", Part(Of Button)(form, "ButtonLogin").Text)
            Part(Of Button)(form, "ButtonRefreshSaleList").PerformClick()
            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "green"
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            list.CurrentCell = list("PRODUCT_NAME", 0)
            form.GetType().GetMethod("DataGridView2_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(list.CurrentCell.ColumnIndex, 0)})
            Dim sale As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            sale.EndEdit()
            sale("QTY", 0).Value = 3
            Part(Of TextBox)(form, "TextBoxCashAmount").Text = "200"
            Assert.Equal("50.00", Part(Of TextBox)(form, "TextBoxChange").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal("Do you want to save?", prompts.Messages.First())
        End Using
        Assert.Equal(150.0, CDbl(TestDatabase.Scalar("select SALE_AMOUNT from SALES where INVOICE_NUMBER = 1")))
        Assert.Equal(200.0, CDbl(TestDatabase.Scalar("select CASH_AMOUNT from SALES where INVOICE_NUMBER = 1")))
        Assert.Equal("admin", TestDatabase.Scalar("select ENTRY_BY from SALES where INVOICE_NUMBER = 1"))
        Assert.Equal("P001 3 50 30", TestDatabase.Scalar("select ITEM_CODE || ' ' || QTY || ' ' || AMT || ' ' || CostAmount from SALES_ITEMS where INVOICE_NUMBER = 1"))
        Assert.Equal(7L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        Assert.Equal(2L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Receive_Date = '2026-01-01'"))
    End Sub
End Class
