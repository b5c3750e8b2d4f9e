Imports System.Reflection

''' <summary>Stock distributed to a department (StockOutProductTransferDepartment): pick the department and an item, save.</summary>
Public Class DepartmentTransferTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub TheStoreDistributesFourUnitsToTheKitchen()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 10, 2, 1)")
        For i As Integer = 1 To 10
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-01-0" & If(i > 5, 2, 1) & "', '2028-01-01')")
        Next
        TestDatabase.Scalar("insert into Department (Name, Active) values ('Store', 1), ('Kitchen', 1)")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductTransferDepartment
            ' Opened as Main's Item Distribute To Department opens it, without the MDI parent.
            ModUpdateDatabase.GetDepartmentList(Part(Of ComboBox)(form, "ComboBoxTransferFrom"), UserType)
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxTransferFrom").Text = "Store"
            Part(Of ComboBox)(form, "ComboBoxDepartment").Text = "Kitchen"
            Part(Of CheckBox)(form, "CheckBoxRequisitionNo").Checked = False
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid.Rows.Add()
            grid("ProductCodeSearch", 0).Value = "P001"
            Assert.Equal("Green Tea", grid("dgvProductName", 0).Value)
            grid("Qty", 0).Value = "4"
            Assert.Equal("120", Part(Of TextBox)(form, "TextBoxTotalCostPrice").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Are you sure to transfer?", "Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("Kitchen", Part(Of DataGridView)(form, "DataGridViewMaterialReceive")("TRANSFER_TO", 0).Value)
        End Using
        Assert.Equal("Kitchen Store 120 200 admin", TestDatabase.Scalar("select TRANSFER_TO || ' ' || TRANSFER_FROM || ' ' || TotalCostPrice || ' ' || TotalPrice || ' ' || ENTRY_BY from STOCK_OUT_PRODUCT_TRANSFER_MASTER"))
        Assert.Equal("P001 4 50 30", TestDatabase.Scalar("select t.PRODUCT_CODE || ' ' || t.QUANTITY || ' ' || t.PRICE || ' ' || t.UNIT_COST from STOCK_OUT_PRODUCT_TRANSFER t join STOCK_OUT_PRODUCT_TRANSFER_MASTER m on m.CHALLAN_NUMBER = t.CHALLAN_NUMBER"))
        Assert.Equal(6L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Receive_Date = '2026-01-01'"))
    End Sub
End Class
