Imports System.Reflection

''' <summary>SCM warehouse item receive (scm_ItemReceive): items from a supplier saved as draft, then into the central store.</summary>
Public Class ScmTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ASupplierDeliveryOfFiveItemsGoesIntoTheCentralStore()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into scm_Items (ItemCode, ItemName, ItemUnitCost, ItemUnitVatP, ItemSalesPrice, ItemActive, ItemStockInHand) values ('I001', 'Cotton Yarn', 40, '0', 60, 1, 10)")
        TestDatabase.Scalar("insert into PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) values ('S01', 'Yarn Mills', 1)")
        ' Opened as mainHRMIS's Item Receive > Approve item opens it (the step that shows Save), without the MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New scm_ItemReceive
            Part(Of TextBox)(form, "TextBoxReceiveAt").Text = "Central"
            For Each name As String In {"LabelVerifiedBy", "TextBoxVerifiedBy", "LabelApprovedBy", "TextBoxApprovedBy", "ButtonSave"}
                Part(Of Control)(form, name).Visible = True
            Next
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Yarn Mills"
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "CH-9"
            Dim code As TextBox = Part(Of TextBox)(form, "TextBoxItemCodeS")
            code.Text = "I001"
            form.GetType().GetMethod("TextBoxItemCodes_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {code, New KeyEventArgs(Keys.Enter)})
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid("Qty", 0).Value = "5"
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from scm_ItemReceiveDraft where PRODUCT_CODE = 'I001' and CHALLAN_NUMBER = 'CH-9'"))
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Are you sure to save as Draft? Next time you can edit.", "Draft saved properly.", "Are you sure to parmanet save? In future you can not edit this.", "Record saved properly."}, prompts.Messages.ToArray())
        End Using
        Assert.Equal("S01 5 40 0 5 200 200", TestDatabase.Scalar("select m.SUPPLIER || ' ' || r.QUANTITY || ' ' || r.PRICE || ' ' || r.VAT || ' ' || r.RemainQuantity || ' ' || m.TotalTradePrice || ' ' || m.NetInvoiceAmount from scm_ItemReceive r join scm_ItemReceiveMaster m on m.CHALLAN_NUMBER = r.CHALLAN_NUMBER where r.PRODUCT_CODE = 'I001' and m.WarehouseNo = ''"))
        Assert.Equal(15L, TestDatabase.Scalar("select ItemStockInHand from scm_Items where ItemCode = 'I001'"))
        Assert.Equal(0L, TestDatabase.Scalar("select (select count(*) from scm_ItemReceiveDraft) + (select count(*) from scm_ItemReceiveMasterDraft)"))
    End Sub
End Class
