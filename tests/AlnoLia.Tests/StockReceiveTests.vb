Imports System.Reflection

''' <summary>Goods received from a supplier (StockInProductReceiveMulty): saved as draft, then saved into stock.</summary>
Public Class StockReceiveTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        ' Same reflection helper as in the other test classes: reads a designer control by name,
        ' public or not.
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ASupplierDeliveryOfFiveUnitsGoesIntoStock()
        TestDatabase.Fresh()
        ' The product starts with 10 in stock at a unit cost of 30, which is where the totals and
        ' stock figures below come from.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 10, 2, 1)")
        TestDatabase.Scalar("insert into PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) values ('S01', 'Tea Traders', 1)")
        ' Opened as Main's Stock In > Receive item opens it, without the MDI parent (Main isn't shown here).
        Using prompts As New Prompts(DialogResult.Yes), form As New StockInProductReceiveMulty
            form.Show()
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Tea Traders"
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "INV-7"
            Dim code As TextBox = Part(Of TextBox)(form, "TextBoxItemCodeS")
            code.Text = "P001"
            ' Setting Text does not raise KeyUp, so the handler is invoked by reflection with
            ' Enter. This lookup fills row 0 of the grid with the product.
            form.GetType().GetMethod("TextBoxItemCodes_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {code, New KeyEventArgs(Keys.Enter)})
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid("Qty", 0).Value = "5"
            ' The expiry is typed day/month/year. The REMAIN check below finds it stored as
            ' 2027-12-31.
            grid("ExpireDate", 0).Value = "31/12/2027"
            Part(Of ComboBox)(form, "ComboBoxInvoiceType").SelectedItem = "Cash"
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            ' The first draft save leaves exactly one draft line.
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_DRAFT"))
            ' The draft edited to credit, due mid-January, keeps that.
            Part(Of ComboBox)(form, "ComboBoxInvoiceType").SelectedItem = "Credit"
            Part(Of DateTimePicker)(form, "DateTimePickerDueDate").Value = New Date(2027, 1, 15)
            ' The second draft save hits an existing draft, so the form first asks whether to edit
            ' it. That is the third prompt in the list below.
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            Assert.Equal("Credit 2027-01-15", TestDatabase.Scalar("select InvoiceType || ' ' || date(InvoiceDueDate) from STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT"))
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Are you sure to save as Draft? Next time you can edit.", "Draft saved properly.", "Do you want to edit the draft?", "Draft saved properly.", "Are you sure to parmanet save? In future you can not edit this."}, prompts.Messages.ToArray())
        End Using
        ' Worked through: 5 units × 30 = 150 total trade price, batch "1". The supplier is stored
        ' by its code S01, although the combo was given the name.
        Assert.Equal("S01 5 30 1 150", TestDatabase.Scalar("select m.SUPPLIER || ' ' || r.QUANTITY || ' ' || r.PRICE || ' ' || r.BATCH || ' ' || m.TotalTradePrice from STOCK_IN_PRODUCT_RECEIVE r join STOCK_IN_PRODUCT_RECEIVE_MASTER m on m.CHALLAN_NUMBER = r.CHALLAN_NUMBER where r.PRODUCT_CODE = 'P001' and r.CHALLAN_NUMBER = 'INV-7'"))
        ' 10 already in hand + 5 received = 15.
        Assert.Equal(15L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        ' REMAIN holds one row per unit received, so 5 units give 5 rows with the same batch,
        ' price and expiry.
        Assert.Equal(5L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code = 'P001' and BATCH = '1' and Price = 30 and ExpireDate like '2027-12-31%'"))
        ' The permanent save removes the draft.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_DRAFT"))
        ' Order number typed key by key: order 1's items must go when order 12 has none.
        TestDatabase.Scalar("insert into InventoryPurchaseOrderItems (InventoryName, OrderQuantity, Rate, PurchaseOrderNumber) values ('Green Tea', 3, 30, '1')")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockInProductReceiveMulty
            form.Show()
            Dim order As TextBox = Part(Of TextBox)(form, "TextBoxOrderNo"), shown As New List(Of Integer)
            For Each typed As String In {"1", "12"}
                order.Text = typed
                ' KeyUp runs after each keystroke, simulated as the D1 key. After "12" the grid
                ' must be emptied rather than keep order 1's line, giving {1, 0}.
                form.GetType().GetMethod("TextBoxOrderNo_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {order, New KeyEventArgs(Keys.D1)})
                ' Counts only real rows, leaving out the grid's new-row placeholder.
                shown.Add(Part(Of DataGridView)(form, "DataGridView1").Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Next
            Assert.Equal({1, 0}, shown.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AReceiptWithDiscountVatAndRoundingIsBilledAndReported()
        TestDatabase.Fresh()
        ' Report forms left open by earlier tests are closed so that Single below finds only this
        ' receipt's report.
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        ' Stock in hand and beginning stock are both 2. The status check later sums 2 + 5 received
        ' = 7.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_CATEGORY, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_BEGINING_STOCK, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 'Tea', 50, 30, 5, 1, 2, 2, 2, 1)")
        TestDatabase.Scalar("insert into PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) values ('S01', 'Tea Traders', 1); insert into Branches (BRANCH_TITLE, BRANCH_DB_NAME) values ('Main', 'AlnoLia')")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockInProductReceiveMulty
            form.Show()
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Tea Traders"
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "INV-8"
            Dim code As TextBox = Part(Of TextBox)(form, "TextBoxItemCodeS")
            code.Text = "P001"
            form.GetType().GetMethod("TextBoxItemCodes_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {code, New KeyEventArgs(Keys.Enter)})
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid("Qty", 0).Value = "5"
            Part(Of TextBox)(form, "TextBoxVATPercent").Text = "5"
            grid("ExpireDate", 0).Value = "31/12/2027"
            ' 150 trade price plus 5% VAT (7.5) minus the 10 discount gives a net of 147.5.
            Part(Of TextBox)(form, "TextBoxLessDiscountAmount").Text = "10"
            Assert.Equal("150 7.5 147.5", Part(Of TextBox)(form, "TextBoxTotalTradePrice").Text & " " & Part(Of TextBox)(form, "TextBoxTotalVAT").Text & " " & Part(Of TextBox)(form, "TextBoxNetInvoiceAmount").Text)
            ' Ticking rounding shows 147.5 as 148.
            Part(Of CheckBox)(form, "CheckBoxRounding").Checked = True
            Assert.Equal("148", Part(Of TextBox)(form, "TextBoxNetInvoiceAmount").Text)
            Part(Of ComboBox)(form, "ComboBoxInvoiceType").SelectedItem = "Cash"
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            ' A database error midway through editing the draft or saving it into stock leaves both as they were.
            TestDatabase.Scalar("create trigger Refuse before insert on STOCK_IN_PRODUCT_RECEIVE_DRAFT begin select raise(abort, 'refused'); end")
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            Assert.Equal(1L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_DRAFT"))
            ' Now the insert into REMAIN fails during the permanent save. Stock still at 2 and no
            ' master row show nothing of the save stayed.
            TestDatabase.Scalar("drop trigger Refuse; create trigger Refuse before insert on STOCK_IN_PRODUCT_RECEIVE_REMAIN begin select raise(abort, 'refused'); end")
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Assert.Equal("2 0", TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND || ' ' || (select count(*) from STOCK_IN_PRODUCT_RECEIVE_MASTER) from PRODUCT"))
            TestDatabase.Scalar("drop trigger Refuse")
            ' With the trigger gone, the same save goes through.
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Part(Of Button)(form, "ButtonPrintPreview").PerformClick()
            ' Exactly one report must be open. Its ReportSource is read after Close, so it stays
            ' reachable from the closed form.
            Dim viewer As Report = Application.OpenForms.OfType(Of Report)().Single()
            viewer.Close()
            Dim bill As DataTable = DirectCast(Part(Of Object)(viewer, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables.First()
            ' Row 0 carries the line values plus the invoice's VAT of 7.5 and discount of 10.
            Assert.Equal("INV-8 Tea Traders Green Tea 5 30 7.5 10", String.Join(" ", {"CHALLAN_NUMBER", "SupplierName", "ProductName", "QUANTITY", "PRICE", "VAT", "LessDiscountAmount"}.Select(Function(c) bill.Rows(0)(c).ToString())))
        End Using
        Using prompts As New Prompts(DialogResult.Yes), status As New InventoryStockStatus
            status.Show()
            ' Index 0 of the status-of choice is picked. The row shows 2 beginning + 5 in − 0 out
            ' = 7 in hand.
            Part(Of ComboBox)(status, "ComboBoxStatusOf").SelectedIndex = 0
            Part(Of Button)(status, "ButtonShow").PerformClick()
            Dim grid As DataGridView = Part(Of DataGridView)(status, "DataGridView1")
            Assert.Equal("P001 2 5 0 7", String.Join(" ", {"PRODUCT_CODE", "PRODUCT_BEGINING_STOCK", "Total_IN", "Total_Out", "Stock_Inhand"}.Select(Function(c) grid(c, 0).Value.ToString())))
        End Using
        Using prompts As New Prompts(DialogResult.Yes), receipts As New InventoryItemReceiveStatus
            receipts.Show()
            Part(Of ComboBox)(receipts, "ComboBoxStatusOf").SelectedIndex = 0
            Part(Of Button)(receipts, "ButtonShow").PerformClick()
            Dim grid As DataGridView = Part(Of DataGridView)(receipts, "DataGridView1")
            ' The receipt shows 5 received and nothing returned.
            Assert.Equal("INV-8 Tea Traders Cash 5 0", String.Join(" ", {"CHALLAN_NUMBER", "SUPPLIER", "InvoiceType", "ReceiveQuantity", "ReturnQuantity"}.Select(Function(c) grid(c, 0).Value.ToString())))
        End Using
        ' The master keeps the unrounded net of 147.5, although the form showed 148.
        Assert.Equal("150 7.5 10 147.5", TestDatabase.Scalar("select TotalTradePrice || ' ' || TotalVAT || ' ' || LessDiscountAmount || ' ' || NetInvoiceAmount from STOCK_IN_PRODUCT_RECEIVE_MASTER"))
        ' 2 + 5 = 7.
        Assert.Equal(7L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
    End Sub
End Class
