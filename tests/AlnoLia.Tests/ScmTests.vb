Imports System.Reflection

''' <summary>SCM: item receive into the central store; items and styles.</summary>
Public Class ScmTests
    ''' <summary>
    ''' Same reflection lookup as in the sales tests: a missing name fails in GetValue and a wrong
    ''' control type fails in DirectCast.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ASupplierDeliveryOfFiveItemsGoesIntoTheCentralStore()
        TestDatabase.Fresh()
        ' The item starts with 10 in stock at a unit cost of 40 and a VAT of '0'. These are the
        ' numbers the receive must carry and add to.
        TestDatabase.Scalar("insert into scm_Items (ItemCode, ItemName, ItemUnitCost, ItemUnitVatP, ItemSalesPrice, ItemActive, ItemStockInHand) values ('I001', 'Cotton Yarn', 40, '0', 60, 1, 10)")
        TestDatabase.Scalar("insert into PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) values ('S01', 'Yarn Mills', 1)")
        ' Opened as mainHRMIS's Item Receive > Approve item opens it (the step that shows Save), without the MDI parent.
        Using prompts As New Prompts(DialogResult.Yes), form As New scm_ItemReceive
            ' The receive place and the hidden approval controls are set before Show, so the form
            ' loads already in the state the menu step gives it.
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
            ' Calling KeyUp with Enter on the code box is how the item is added as grid row 0,
            ' where the quantity is typed next.
            form.GetType().GetMethod("TextBoxItemCodes_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {code, New KeyEventArgs(Keys.Enter)})
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid("Qty", 0).Value = "5"
            ' The draft save must leave exactly one draft line for this item and challan. The
            ' permanent save below must then clear it.
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from scm_ItemReceiveDraft where PRODUCT_CODE = 'I001' and CHALLAN_NUMBER = 'CH-9'"))
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            ' The two confirmations and the two results come in this order, so both saves ran and
            ' both were confirmed.
            Assert.Equal({"Are you sure to save as Draft? Next time you can edit.", "Draft saved properly.", "Are you sure to parmanet save? In future you can not edit this.", "Record saved properly."}, prompts.Messages.ToArray())
        End Using
        ' The supplier name is stored as its code S01. Price 40 comes from the item's unit cost,
        ' and the remaining quantity starts at the received 5. Trade and net amounts are both 5 ×
        ' 40 = 200 with no VAT. An empty WarehouseNo marks the central store.
        Assert.Equal("S01 5 40 0 5 200 200", TestDatabase.Scalar("select m.SUPPLIER || ' ' || r.QUANTITY || ' ' || r.PRICE || ' ' || r.VAT || ' ' || r.RemainQuantity || ' ' || m.TotalTradePrice || ' ' || m.NetInvoiceAmount from scm_ItemReceive r join scm_ItemReceiveMaster m on m.CHALLAN_NUMBER = r.CHALLAN_NUMBER where r.PRODUCT_CODE = 'I001' and m.WarehouseNo = ''"))
        ' The stock on hand grows by the received quantity: 10 + 5 = 15.
        Assert.Equal(15L, TestDatabase.Scalar("select ItemStockInHand from scm_Items where ItemCode = 'I001'"))
        ' Both draft tables must be empty once the permanent save is done.
        Assert.Equal(0L, TestDatabase.Scalar("select (select count(*) from scm_ItemReceiveDraft) + (select count(*) from scm_ItemReceiveMasterDraft)"))
    End Sub

    <Fact>
    Public Sub AStyleIsCostedFromItsRawAndSewingItems()
        TestDatabase.Fresh()
        Using prompts As New Prompts(DialogResult.Yes)
            ' The items come from the item master first.
            For Each item In {({"I010", "Denim Fabric", "Raw Material", "120"}), ({"I020", "Metal Button", "Accessories", "2.5"})}
                Using form As New scm_Items
                    form.Show()
                    Application.DoEvents()
                    Part(Of TextBox)(form, "TextBoxItemCode").Text = item(0)
                    Part(Of TextBox)(form, "TextBoxItemName").Text = item(1)
                    Part(Of ComboBox)(form, "ComboBoxItemType").Text = item(2)
                    Part(Of ComboBox)(form, "ComboBoxItemUnit").Text = "PCS"
                    Part(Of TextBox)(form, "TextBoxUnitCost").Text = item(3)
                    Part(Of ComboBox)(form, "ComboBoxItemColor").Text = "Blue"
                    Part(Of Button)(form, "btnSave").PerformClick()
                End Using
            Next
            ' The colour is checked through the detail table, so the item save must write both the
            ' master row and the detail row.
            Assert.Equal("Denim Fabric Raw Material PCS 120 Blue", TestDatabase.Scalar("select i.ItemName || ' ' || i.ItemType || ' ' || i.ItemUnit || ' ' || i.ItemUnitCost || ' ' || d.ItemColor from scm_Items i join scm_ItemsDetail d on d.ItemCode = i.ItemCode where i.ItemCode = 'I010'"))
            Using form As New scm_Styles
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxStyleNo").Text = "ST-7"
                Part(Of ComboBox)(form, "ComboBoxProductName").Text = "Jeans"
                ' The grid and its column names are built from the prefix, so the same steps fill
                ' the Raw and the Sewing grids.
                For Each line In {({"Raw", "Denim", "1.5"}), ({"Sewing", "Button", "6"})}
                    Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView" & line(0))
                    grid.Rows.Add()
                    grid(line(0) & "ItemSearch", 0).Value = line(1)
                    Dim names As DataGridViewComboBoxCell = grid(line(0) & "ItemName", 0)
                    ' The name cell's first list entry is picked after the search text is set, so
                    ' the search must narrow the list to the wanted item.
                    names.Value = names.Items(0)
                    grid(line(0) & "ItemRequiredQty", 0).Value = line(2)
                Next
                ' The unit cost sums required quantity times item cost: 1.5 × 120 = 180 for fabric
                ' plus 6 × 2.5 = 15 for buttons, giving 195.
                Assert.Equal("195", Part(Of TextBox)(form, "TextBoxUnitCost").Text)
                Part(Of TextBox)(form, "TextBoxUnitVat").Text = "29.25"
                Part(Of TextBox)(form, "TextBoxUnitTax").Text = "5"
                ' The total adds VAT and tax to the unit cost: 195 + 29.25 + 5 = 229.25.
                Assert.Equal("229.25", Part(Of TextBox)(form, "TextBoxTotalCost").Text)
                Part(Of Button)(form, "btnSave").PerformClick()
                ' A second save of the same style is refused; the style shows again with its items.
                Part(Of Button)(form, "btnSave").PerformClick()
                Assert.Equal("Style No already exists. Use Update.", prompts.Messages.Last())
                ' After the refusal the sewing grid again holds the saved button item.
                Assert.Equal("Metal Button", Part(Of DataGridView)(form, "DataGridViewSewing")("SewingItemName", 0).Value)
            End Using
        End Using
        Assert.Equal("Jeans 195 29.25 5 229.25", TestDatabase.Scalar("select ProductName || ' ' || UnitCost || ' ' || UnitVat || ' ' || UnitTax || ' ' || TotalCost from scm_Styles where StyleNo = 'ST-7'"))
        ' Ordering by ItemType puts Raw before Sewing. Each line cost is its quantity times the
        ' item's unit cost.
        Assert.Equal("Raw I010 Denim Fabric 1.5 180; Sewing I020 Metal Button 6 15", TestDatabase.Scalar("select group_concat(ItemType || ' ' || ItemCode || ' ' || Item || ' ' || RequiredQty || ' ' || TotalCost, '; ') from (select * from scm_StyleItems where StyleNo = 'ST-7' order by ItemType)"))
    End Sub
End Class
