Imports System.Reflection

''' <summary>Goods received from a supplier (StockInProductReceiveMulty): saved as draft, then saved into stock.</summary>
Public Class StockReceiveTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ASupplierDeliveryOfFiveUnitsGoesIntoStock()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 10, 2, 1)")
        TestDatabase.Scalar("insert into PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) values ('S01', 'Tea Traders', 1)")
        ' Opened as Main's Stock In > Receive item opens it, without the MDI parent (Main isn't shown here).
        Using prompts As New Prompts(DialogResult.Yes), form As New StockInProductReceiveMulty
            form.Show()
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Tea Traders"
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "INV-7"
            Dim code As TextBox = Part(Of TextBox)(form, "TextBoxItemCodeS")
            code.Text = "P001"
            form.GetType().GetMethod("TextBoxItemCodes_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {code, New KeyEventArgs(Keys.Enter)})
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid("Qty", 0).Value = "5"
            grid("ExpireDate", 0).Value = "31/12/2027"
            Part(Of ComboBox)(form, "ComboBoxInvoiceType").SelectedItem = "Cash"
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_DRAFT"))
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Are you sure to save as Draft? Next time you can edit.", "Draft saved properly.", "Are you sure to parmanet save? In future you can not edit this."}, prompts.Messages.ToArray())
        End Using
        Assert.Equal("S01 5 30 1 150", TestDatabase.Scalar("select m.SUPPLIER || ' ' || r.QUANTITY || ' ' || r.PRICE || ' ' || r.BATCH || ' ' || m.TotalTradePrice from STOCK_IN_PRODUCT_RECEIVE r join STOCK_IN_PRODUCT_RECEIVE_MASTER m on m.CHALLAN_NUMBER = r.CHALLAN_NUMBER where r.PRODUCT_CODE = 'P001' and r.CHALLAN_NUMBER = 'INV-7'"))
        Assert.Equal(15L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        Assert.Equal(5L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code = 'P001' and BATCH = '1' and Price = 30 and ExpireDate like '2027-12-31%'"))
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_DRAFT"))
    End Sub
End Class
