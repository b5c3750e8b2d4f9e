Imports System.Reflection

''' <summary>SCM: item receive against a purchase order, department receive, and the movements after.</summary>
Public Class ScmReceiveTests
    ''' <summary>
    ''' Reads a form's property by name, public or not, and casts it to T; a wrong name leaves
    ''' GetProperty with Nothing and throws, and a control of another type fails the DirectCast, so
    ''' every control name used below must match the form exactly.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>The rows the report was given: the forms clear their kept report table once it is shown.</summary>
    Friend Shared Function Printed(ByVal table As String, ByVal print As Button) As DataTable
        ' Clicks the given print button through the Action overload, so callers can pass a button
        ' instead of a lambda.
        Return Printed(table, Sub() print.PerformClick())
    End Function

    ''' <summary>
    ''' Returns a copy of the rows put in the named table while print runs. If they are still there
    ''' afterwards, they are copied directly. If the form cleared them after showing the report, the
    ''' copy taken at the last non-empty clear is returned. If nothing was ever filled, the result
    ''' is Nothing.
    ''' </summary>
    Friend Shared Function Printed(ByVal table As String, ByVal print As Action) As DataTable
        ' Takes the table of that name from ds, or adds an empty one, so the TableClearing handler
        ' can be hooked before the print fills it.
        Dim kept As DataTable = If(ds.Tables(table), ds.Tables.Add(table))
        Dim copy As DataTable = Nothing
        ' Each clear that finds rows overwrites copy, so the last filled contents before a clear
        ' are kept; an empty clear leaves the earlier copy alone.
        AddHandler kept.TableClearing, Sub(s, e) If kept.Rows.Count > 0 Then copy = kept.Copy()
        print()
        ' Closes every Report window the print opened, so later calls to Application.OpenForms do
        ' not find stale reports.
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        Return If(kept.Rows.Count > 0, kept.Copy(), copy)
    End Function

    ''' <summary>
    ''' Seeds two active items with no stock and no VAT: I001 costs 40 and sells at 60, I002 costs 5
    ''' and sells at 8. It also seeds supplier S01, whose name "Yarn Mills" the forms' supplier
    ''' boxes are set to.
    ''' </summary>
    Friend Shared Sub TwoItems()
        TestDatabase.Scalar("insert into scm_Items (ItemCode, ItemName, ItemUnitCost, ItemUnitVatP, ItemSalesPrice, ItemActive, ItemStockInHand) values ('I001', 'Cotton Yarn', 40, 0, 60, 1, 0), ('I002', 'Zipper', 5, 0, 8, 1, 0)")
        TestDatabase.Scalar("insert into PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) values ('S01', 'Yarn Mills', 1)")
    End Sub

    <Fact>
    Public Sub AnApprovedPurchaseOrderIsReceivedWithVatAndDiscount()
        TestDatabase.Fresh()
        TwoItems()
        ' Only an order marked Approved is used here; its two lines ask for 10 of I001 and 20 of
        ' I002.
        TestDatabase.Scalar("insert into scm_PurchaseOrderMaster (PurchaseOrderNumber, PurchaseOrderStatus, Supplier) values ('PO-1', 'Approved', 'S01')")
        TestDatabase.Scalar("insert into scm_PurchaseOrderDetails (PurchaseOrderNumber, InventoryCode, OrderQuantity, OrderWeight, OrderSize, SN) values ('PO-1', 'I001', 10, 0, 0, 1), ('PO-1', 'I002', 20, 0, 0, 2)")
        ' This month's first receipt was deleted; the second is kept.
        Dim month As String = Date.Now.ToString("yyMM")
        ' A receipt already numbered with this month's yyMM prefix and serial 00002 makes the next
        ' GRN one above the highest, not one above the count.
        TestDatabase.Scalar("insert into scm_ItemReceiveMaster (CHALLAN_NUMBER, GRN, Entry_On) values ('CH-0', '" & month & "00002', datetime('now','localtime'))")
        ' The Yes given to Prompts answers the save confirmations; its Messages list collects the
        ' texts the form shows.
        Using prompts As New Prompts(DialogResult.Yes), form As New scm_ItemReceive
            Part(Of TextBox)(form, "TextBoxReceiveAt").Text = "Central"
            ' ButtonSave is made visible before Show; PerformClick only raises Click when the
            ' button can be selected, which needs it visible.
            Part(Of Control)(form, "ButtonSave").Visible = True
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Yarn Mills"
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "CH-1"
            Part(Of TextBox)(form, "TextBoxPurchaseOrderNo").Text = "PO-1"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' Three rows are expected: the two order lines plus the grid's blank new row.
            Assert.Equal(3, grid.Rows.Count)
            ' The supplier delivered 8 of the 10 ordered yarns.
            grid("Qty", 0).Value = "8"
            ' With auto VAT on at 10%, VAT is worked per line: 8 × 40 = 320 gives 32 and 20 × 5 =
            ' 100 gives 10, so the total VAT is 42.
            Part(Of CheckBox)(form, "CheckBoxAutoVatP").Checked = True
            Part(Of TextBox)(form, "TextBoxVATPercent").Text = "10"
            ' Net is trade plus VAT less discount: 320 + 100 = 420, then 420 + 42 − 30 = 432.
            Part(Of TextBox)(form, "TextBoxLessDiscountAmount").Text = "30"
            Part(Of TextBox)(form, "TextBoxMasterInvoiceNo").Text = "M-1"
            Assert.Equal("42", Part(Of TextBox)(form, "TextBoxTotalVAT").Text)
            Assert.Equal("432", Part(Of TextBox)(form, "TextBoxNetInvoiceAmount").Text)
            ' The draft save comes first because the final save refuses a receipt with no draft,
            ' as AReceiptIsSavedFinallyOnlyAfterItsDraft shows.
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Assert.Equal("Record saved properly.", prompts.Messages.Last())
            ' The preview lists each received line with its own VAT: 8 yarn with 32 and 20 zippers
            ' with 10.
            Dim report As DataTable = Printed("StockInReport", Part(Of Button)(form, "ButtonPrintPreview"))
            Assert.Equal({"Cotton Yarn 8 32", "Zipper 20 10"}, report.Rows.Cast(Of DataRow).Select(Function(r) r("ItemName") & " " & r("QUANTITY") & " " & r("VAT")).ToArray())
            ' The receipts filed under one master invoice print together.
            Dim master As DataTable = Printed("StockInReport", Part(Of Button)(form, "ButtonSummaryInvoice"))
            ' The summary prints line totals before VAT: 8 × 40 = 320 and 20 × 5 = 100, both under
            ' challan CH-1, found through the master invoice M-1.
            Assert.Equal({"CH-1 Cotton Yarn 320", "CH-1 Zipper 100"}, master.Rows.Cast(Of DataRow).Select(Function(r) r("CHALLAN_NUMBER") & " " & r("ItemName") & " " & r("TotalPrice")).ToArray())
        End Using
        ' The saved receipt shown again prices its lines at the items' sale price.
        Using prompts As New Prompts(DialogResult.Yes), form As New scm_ItemReceive
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Yarn Mills"
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "CH-1"
            ' The loaded lines show totals at sale price rather than cost: 8 × 60 = 480 and 20 × 8
            ' = 160; the blank new row is skipped.
            Assert.Equal({"480", "160"}, Part(Of DataGridView)(form, "DataGridView1").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("TotalSalePrice").Value)).ToArray())
        End Using
        ' The stored serial 00002 is followed by 00003 under the same yyMM prefix.
        Assert.Equal(month & "00003", TestDatabase.Scalar("select GRN from scm_ItemReceiveMaster where CHALLAN_NUMBER = 'CH-1'"))
        Assert.Equal("PO-1 420 42 30 432", TestDatabase.Scalar("select PurchaseOrderNo || ' ' || TotalTradePrice || ' ' || TotalVAT || ' ' || LessDiscountAmount || ' ' || NetInvoiceAmount from scm_ItemReceiveMaster where CHALLAN_NUMBER = 'CH-1'"))
        ' Both items started with no stock, so the stock in hand becomes exactly what was
        ' received, 8 and 20, listed in item-code order.
        Assert.Equal("8 20", TestDatabase.Scalar("select group_concat(ItemStockInHand, ' ') from (select ItemStockInHand from scm_Items order by ItemCode)"))
    End Sub

    <Fact>
    Public Sub ADepartmentReceivesARequisitionFromTheCentralStore()
        TestDatabase.Fresh()
        TwoItems()
        ' Both items get 50 at the central store so the department's receipt has stock to take.
        TestDatabase.Scalar("update scm_Items set ItemStockInHand = 50")
        TestDatabase.Scalar("insert into scm_ItemRequisitionMaster (RequisitionNumber, RequisitionFrom, RequisitionDate) values ('RQ-1', 'Department 1', '2026-12-01')")
        ' The requisition asks for 6 of I001; loading RQ-1 into the form brings this line in.
        TestDatabase.Scalar("insert into scm_ItemRequisitionDetails (RequisitionNumber, SN, InventoryCode, OrderQuantity, OrderWeight, OrderSize) values ('RQ-1', 1, 'I001', 6, 0, 0)")
        Using prompts As New Prompts(DialogResult.Yes), form As New scm_DepartmentItemReceive
            Part(Of TextBox)(form, "TextBoxReceiveAt").Text = "Department 1"
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxReceiveFrom").Text = "Central"
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "DR-1"
            Part(Of TextBox)(form, "TextBoxOrderNo").Text = "RQ-1"
            Part(Of CheckBox)(form, "CheckBoxAutoVatP").Checked = True
            Part(Of TextBox)(form, "TextBoxVATPercent").Text = "5"
            Part(Of TextBox)(form, "TextBoxLessDiscountAmount").Text = "2"
            ' 6 × 40 = 240, 5% VAT gives 12, and 240 + 12 − 2 = 250.
            Assert.Equal("250", Part(Of TextBox)(form, "TextBoxNetInvoiceAmount").Text)
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            ' The draft saved again keeps its new source and invoice type.
            Part(Of ComboBox)(form, "ComboBoxReceiveFrom").Text = "Warehouse 2"
            Part(Of ComboBox)(form, "ComboBoxInvoiceType").Text = "Credit"
            Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
            Assert.Equal("Warehouse 2 Credit", TestDatabase.Scalar("select ReceiveFrom || ' ' || InvoiceType from scm_DepartmentItemReceiveMasterDraft where CHALLAN_NUMBER = 'DR-1'"))
            ' The source is set back to Central so the final master records Central, as checked
            ' after the Using block.
            Part(Of ComboBox)(form, "ComboBoxReceiveFrom").Text = "Central"
            ' A save whose lines fail keeps nothing of it, so it can be saved again.
            TestDatabase.Scalar("create trigger LinesFail before insert on scm_DepartmentItemReceive begin select raise(abort, 'The lines could not be saved'); end")
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Assert.Equal(0L, TestDatabase.Scalar("select count(*) from scm_DepartmentItemReceiveMaster"))
            ' With the trigger gone, the same form content can be saved again.
            TestDatabase.Scalar("drop trigger LinesFail")
            ' This month's first receipt was deleted; the second is kept, a third is another challan's draft.
            Dim month As String = Date.Now.ToString("yyMM")
            ' Serial 00002 is taken by a saved receipt and 00003 by another challan's draft, so
            ' numbering looks at both tables and gives DR-1 the serial 00004.
            TestDatabase.Scalar("insert into scm_DepartmentItemReceiveMaster (CHALLAN_NUMBER, GRN, Entry_On) values ('DR-0', '" & month & "00002', datetime('now','localtime'))")
            TestDatabase.Scalar("insert into scm_DepartmentItemReceiveMasterDraft (CHALLAN_NUMBER, GRN, Entry_On) values ('DR-9', '" & month & "00003', datetime('now','localtime'))")
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Assert.Equal("Record saved properly.", prompts.Messages.Last())
            Assert.Equal(month & "00004", TestDatabase.Scalar("select GRN from scm_DepartmentItemReceiveMaster where CHALLAN_NUMBER = 'DR-1'"))
            ' The printed receipt has one line: 6 Cotton Yarn received at Department 1, the place
            ' set before Show.
            Assert.Equal("Cotton Yarn 6 Department 1", Printed("StockInReport", Part(Of Button)(form, "ButtonPrintPreview")).Rows.Cast(Of DataRow).Select(Function(r) r("ItemName") & " " & r("QUANTITY") & " " & r("ReceiveAt")).Single())
        End Using
        Assert.Equal("Central RQ-1 240 12 2 250", TestDatabase.Scalar("select ReceiveFrom || ' ' || ORDER_REF_NUMBER || ' ' || TotalTradePrice || ' ' || TotalVAT || ' ' || LessDiscountAmount || ' ' || NetInvoiceAmount from scm_DepartmentItemReceiveMaster where CHALLAN_NUMBER = 'DR-1'"))
        ' The 6 received move out of central stock into Department 1: 50 − 6 = 44 and 6.
        Assert.Equal("44 6", TestDatabase.Scalar("select ItemStockInHand || ' ' || ItemStockInHandDept1 from scm_Items where ItemCode = 'I001'"))
    End Sub

    ''' <summary>
    ''' Calls a non-public instance handler by name with a Nothing sender and the given args; a
    ''' public or misnamed handler is not found and the Invoke throws. Names are matched with their
    ''' exact case.
    ''' </summary>
    Private Shared Sub Handle(ByVal form As Object, ByVal name As String, ByVal e As EventArgs)
        form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, e})
    End Sub

    ''' <summary>
    ''' Builds the form and runs preset before Show, so values the form reads while loading are
    ''' already set; DoEvents then lets the queued messages from showing be handled.
    ''' </summary>
    Private Shared Function Opened(Of T As {Form, New})(ByVal preset As Action(Of T)) As T
        Dim form As New T
        preset(form)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Adds one line of I001 by typing the code and sending Enter, then sets its quantity and batch
    ''' B1. It sets whichever of the three date pickers the form has, because Find returns an empty
    ''' array for a missing name. This lets distribute, consume and return forms share the helper
    ''' before it clicks btnSave.
    ''' </summary>
    Private Shared Sub AddByCode(ByVal form As Form, ByVal qty As String, ByVal at As Date)
        Part(Of TextBox)(form, "TextBoxItemCode").Text = "I001"
        Handle(form, "TextBoxItemCode_KeyUp", New KeyEventArgs(Keys.Enter))
        Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
        grid("Qty", 0).Value = qty
        grid("Batch", 0).Value = "B1"
        For Each picker In form.Controls.Find("DateTimePickerConsumeTime", True).Concat(form.Controls.Find("DateTimePickerConsumeDate", True)).Concat(form.Controls.Find("DateTimePickerReturnDate", True))
            DirectCast(picker, DateTimePicker).Value = at
        Next
        Part(Of Button)(form, "btnSave").PerformClick()
    End Sub

    <Fact>
    Public Sub ItemsGoToADepartmentForASchedule_AreConsumed_ComeBack_AndGoBackToTheParty_AndTheLedgerShowsEachMove()
        TestDatabase.Fresh()
        TwoItems()
        Dim today As Date = Date.Today
        TestDatabase.Scalar("update scm_Items set ItemStockInHand = 50 where ItemCode = 'I001'")
        ' Lot B1 of 50 is received yesterday at 09:00, before every later move of today, so it
        ' heads the ledger.
        TestDatabase.Scalar("insert into scm_ItemReceive (PRODUCT_CODE, CHALLAN_NUMBER, SUPPLIER, RECEIVE_DATE, QUANTITY, Weight, Size, PRICE, VAT, BATCH, WarehouseNo) values ('I001', 'CH-1', 'S01', '" & today.AddDays(-1).ToString("yyyy-MM-dd") & " 09:00:00', 50, 0, 0, 40, 0, 'B1', '')")
        ' The schedule is matched to the item by ItemName and asks for 12 Cotton Yarn.
        TestDatabase.Scalar("insert into scm_PlanningScheduleItems (ScheduleNo, ItemName, ScheduleRequiredQty, SN) values ('PS-1', 'Cotton Yarn', 12, 1)")
        Using prompts As New Prompts(DialogResult.Yes)
            Using form As scm_ItemDistribute = Opened(Of scm_ItemDistribute)(Sub(f) Part(Of ComboBox)(f, "ComboBoxTransferFrom").Text = "Central")
                Part(Of ComboBox)(form, "ComboBoxTransferTo").Text = "Department 1"
                Part(Of TextBox)(form, "TextBoxProductionScheduleNo").Text = "PS-1"
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                ' The line shows the schedule's 12 as required and the 50 central stock.
                Assert.Equal("Cotton Yarn 12 50", grid("dgvProductName", 0).Value & " " & grid("Required", 0).Value & " " & grid("Stock", 0).Value)
                ' The lots left at Central show for the issue to be taken from.
                Handle(form, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0))
                Dim lots As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
                Assert.Equal("B1 50", lots("dgvBATCH", 0).Value & " " & lots("dgvRemainQuantity", 0).Value)
                lots("dgvIssueQuantity", 0).Value = "12"
                ' The issue typed against lot B1 is copied back to the main line as its quantity
                ' and batch.
                Assert.Equal("12 B1", grid("Qty", 0).Value & " " & grid("Batch", 0).Value)
                ' The moves are set at 10, 11, 12 and 13 hours today, so the ledger lists them in
                ' that order.
                Part(Of DateTimePicker)(form, "DateTimePickerTransferTime").Value = today.AddHours(10)
                Part(Of Button)(form, "btnSave").PerformClick()
                Assert.Equal("Record saved properly.", prompts.Messages.Last())
            End Using
            ' The 12 issued leave Central and reach Department 1: 50 − 12 = 38.
            Assert.Equal("38 12", TestDatabase.Scalar("select ItemStockInHand || ' ' || ItemStockInHandDept1 from scm_Items where ItemCode = 'I001'"))
            Using form As scm_ItemConsume = Opened(Of scm_ItemConsume)(Sub(f) Part(Of ComboBox)(f, "ComboBoxWarehouse").Text = "Central")
                Part(Of ComboBox)(form, "ComboBoxConsumeType").Text = "Consume"
                ' Consumption is taken from the warehouse set in ComboBoxWarehouse, Central, so
                ' central stock falls from 38 to 33 and Department 1 keeps 12.
                AddByCode(form, "5", today.AddHours(11))
            End Using
            Using form As scm_DepartmentItemReturn = Opened(Of scm_DepartmentItemReturn)(Sub(f) Part(Of ComboBox)(f, "ComboBoxDepartment").Text = "Department 1")
                Part(Of ComboBox)(form, "ComboBoxReturnTo").Text = "Central"
                ' Returning 2 from Department 1 to Central moves stock back: Central 35,
                ' Department 1 10.
                AddByCode(form, "2", today.AddHours(12))
            End Using
            Using form As scm_ItemReturnToParty = Opened(Of scm_ItemReturnToParty)(Sub(f) Part(Of ComboBox)(f, "ComboBoxReturnFrom").Text = "Central")
                ' The list starts two days back so yesterday's receipt is included.
                Part(Of DateTimePicker)(form, "DateTimePickerSaleDateFrom").Value = today.AddDays(-2)
                Part(Of Button)(form, "ButtonShowReceive").PerformClick()
                ' The row header of the first receipt is double-clicked: column −1 is the header,
                ' row 0 the receipt, and 2 is the click count. This brings the receipt's lines
                ' into DataGridView2.
                form.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
                Part(Of DataGridView)(form, "DataGridView2")("RETURN_QUANTITY", 0).Value = "3"
                Part(Of DateTimePicker)(form, "DateTimePickerReturnDate").Value = today.AddHours(13)
                ' Returning 3 to the party takes Central from 35 to 32.
                Part(Of Button)(form, "btnSave").PerformClick()
                ' The return listed is printed as its challan.
                Part(Of DataGridView)(form, "DataGridViewMaterialReceive").CurrentCell = Part(Of DataGridView)(form, "DataGridViewMaterialReceive")(0, 0)
                Part(Of Button)(form, "ButtonPrintBill").PerformClick()
                Dim shown As Report = Application.OpenForms.OfType(Of Report)().Last()
                ' The challan's rows are read from the report document behind the newest Report
                ' window, which is closed after.
                Dim challan As DataTable = DirectCast(Part(Of Object)(shown, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables.Single()
                shown.Close()
                Assert.Equal("CH-1 Cotton Yarn 3 Yarn Mills", challan.Rows.Cast(Of DataRow).Select(Function(r) r("CHALLAN_NUMBER") & " " & r("ItemName") & " " & r("QUANTITY") & " " & r("SupplierName")).Single())
            End Using
            ' Four saves, one each from distribute, consume, return and return to party, each end
            ' with the same message.
            Assert.Equal(4, prompts.Messages.Where(Function(m) m = "Record saved properly.").Count())
            ' Central 32 and Department 1 10 match the ledger's last balance and 12 − 2.
            Assert.Equal("32 10", TestDatabase.Scalar("select ItemStockInHand || ' ' || ItemStockInHandDept1 from scm_Items where ItemCode = 'I001'"))
            Using form As scm_ItemDistribute = Opened(Of scm_ItemDistribute)(Sub(f) Part(Of ComboBox)(f, "ComboBoxTransferFrom").Text = "Central")
                Part(Of DateTimePicker)(form, "DateTimePickerDateFrom").Value = today.AddDays(-2)
                Part(Of TextBox)(form, "TextBoxItemCode").Text = "I001"
                Handle(form, "TextBoxItemCode_KeyUp", New KeyEventArgs(Keys.Enter))
                Dim ledger As DataTable = Printed("StockInReport", Part(Of Button)(form, "ButtonItemLedger"))
                ' The balance is a running total over receipts and issues: 50, 50 − 12 = 38, 38 −
                ' 5 = 33, 33 + 2 = 35, 35 − 3 = 32.
                Assert.Equal({"Received from Yarn Mills 50 0 50", "Issued to Department 1 0 12 38", "Consume 0 5 33", "Returned from Department 1 2 0 35", "Returned to Yarn Mills 0 3 32"},
                             ledger.Rows.Cast(Of DataRow).Select(Function(r) r("Particulars") & " " & r("ReceiveQuantity") & " " & r("IssueQuantity") & " " & r("BalanceQuantity")).ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ACuttingDistributionTakesTheScheduleItemsOfAStyleAndAnAddedItem()
        TestDatabase.Fresh()
        TwoItems()
        ' Zipper is the only Accessories item, so the item-type filter below must list Zipper
        ' alone.
        TestDatabase.Scalar("update scm_Items set ItemType = 'Accessories' where ItemCode = 'I002'")
        TestDatabase.Scalar("update scm_Items set ItemType = 'Fabric', ItemThickness = '30s' where ItemCode = 'I001'")
        TestDatabase.Scalar("insert into scm_PlanningScheduleItems (ScheduleNo, StyleNo, BuyerProposedDeliveryDate, ItemName, DepartmentName, ScheduleRequiredQty, ScheduleQty, ProductionQty, OrderQty, SN) values ('PS-1', 'ST-7', '2026-12-31 00:00:00', 'Cotton Yarn', 'Department 1', 120, 100, 100, 100, 1)")
        ' 30 of the style are done in this schedule, 50 in another.
        TestDatabase.Scalar("insert into scm_CuttingDistribution (CuttingDistributionID, DistributionStatus, ScheduleNo) values ('CD-1', 1, 'PS-1'), ('CD-0', 1, 'PS-0')")
        ' CD-0 belongs to schedule PS-0, so only CD-1's 30 count as done for ST-7 in PS-1.
        TestDatabase.Scalar("insert into scm_CuttingDistributionItems (CuttingDistributionId, StyleNo, BuyerProposedDeliveryDate, ItemID, StyleQtyReceive) values ('CD-1', 'ST-7', '2026-12-31 00:00:00', 'I001', 30), ('CD-0', 'ST-7', '2026-11-30 00:00:00', 'I001', 50)")
        Using prompts As New Prompts(DialogResult.OK), form As New scm_CuttingDistribution
            form.Show()
            Application.DoEvents()
            Part(Of TextBox)(form, "TextBoxScheduleNo").Text = "PS-1"
            ' The style picked from the schedule's styles brings its items.
            Handle(form, "ComboBoxStyleNo_SelectedIndexChanged", EventArgs.Empty)
            ' Outstanding is schedule quantity less completed: 100 − 30 = 70.
            Assert.Equal("100 30 70", Part(Of TextBox)(form, "TextBoxScheduleQty").Text & " " & Part(Of TextBox)(form, "TextBoxCompleteQty").Text & " " & Part(Of TextBox)(form, "TextBoxOutstandingQty").Text)
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The scheduled item's distribution quantity is the schedule's required quantity, 120.
            Assert.Equal("ST-7 Cotton Yarn 120", grid("dgvStyleNo", 0).Value & " " & grid("ItemName", 0).Value & " " & grid("ItemDistributionQuantity", 0).Value)
            Part(Of ComboBox)(form, "ComboBoxItemType").Text = "Accessories"
            Handle(form, "ComboBoxItemType_SelectedIndexChanged", EventArgs.Empty)
            Dim names As ComboBox = Part(Of ComboBox)(form, "ComboBoxItemName")
            Assert.Equal({"Zipper"}, names.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("ItemName"))).ToArray())
            names.Text = "Zipper"
            Part(Of TextBox)(form, "TextBoxItemDistributionQuantity").Text = "40"
            Part(Of Button)(form, "ButtonAddItem").PerformClick()
            ' The second add of Zipper is refused with one message and no second row.
            Part(Of Button)(form, "ButtonAddItem").PerformClick()
            Assert.Equal("Item already added.", prompts.Messages.Single())
            Assert.Equal("ST-7 I002 Zipper 40", grid("dgvStyleNo", 1).Value & " " & grid("ItemID", 1).Value & " " & grid("ItemName", 1).Value & " " & grid("ItemDistributionQuantity", 1).Value)
            Dim summary As DataGridView = Part(Of DataGridView)(form, "DataGridView3")
            ' The summary totals each item over all rows: Cotton Yarn 120 and Zipper 40.
            Assert.Equal({"Cotton Yarn 120", "Zipper 40"}, summary.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("SummaryItem").Value & " " & r.Cells("TotalQuantity").Value).ToArray())
            ' The same item under a second style keeps its own quantity when a row of the first style is clicked.
            TestDatabase.Scalar("insert into scm_PlanningScheduleItems (ScheduleNo, StyleNo, BuyerProposedDeliveryDate, ItemName, DepartmentName, ScheduleRequiredQty, ScheduleQty, ProductionQty, OrderQty, SN) values ('PS-1', 'ST-8', '2026-12-31 00:00:00', 'Cotton Yarn', 'Department 1', 80, 100, 100, 100, 2)")
            ' The style box text joins style and delivery date with " # ".
            Part(Of ComboBox)(form, "ComboBoxStyleNo").Text = "ST-8 # 2026-12-31 00:00:00"
            Handle(form, "ComboBoxStyleNo_SelectedIndexChanged", EventArgs.Empty)
            ' Clicking a cell of the first ST-7 row must not overwrite the quantity of the ST-8
            ' Cotton Yarn row added just before, 80.
            Handle(form, "DataGridView1_CellContentClick", New DataGridViewCellEventArgs(0, 0))
            Assert.Equal({"ST-7 Cotton Yarn 120", "ST-7 Zipper 40", "ST-8 Cotton Yarn 80"}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("dgvStyleNo").Value & " " & r.Cells("ItemName").Value & " " & r.Cells("ItemDistributionQuantity").Value).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ACollectionKeepsItsDistributionWhenTheSearchButtonGetsFocusWithoutAPick()
        TestDatabase.Fresh()
        TwoItems()
        TestDatabase.Scalar("insert into scm_CuttingDistribution (CuttingDistributionID, DistributionStatus, EmployeeID, ScheduleNo) values ('CD-1', 1, 'E1', 'PS-1')")
        TestDatabase.Scalar("insert into scm_CuttingDistributionItems (CuttingDistributionId, StyleNo, ItemID, StyleQty) values ('CD-1', 'ST-7', 'I001', 100)")
        Using prompts As New Prompts(DialogResult.OK), form As New scm_CuttingCollection
            form.Show()
            Application.DoEvents()
            Part(Of TextBox)(form, "TextBoxDistributionID").Text = "CD-1"
            ' An empty search value stands for a search closed without a pick; the handler must
            ' then keep the typed ID and the rows it loaded.
            gSearchValue = ""
            Handle(form, "ButtonDistributionID_GotFocus", EventArgs.Empty)
            Assert.Equal("CD-1 ST-7 Cotton Yarn", Part(Of TextBox)(form, "TextBoxDistributionID").Text & " " & Part(Of DataGridView)(form, "DataGridView1")("dgvStyleNo", 0).Value & " " & Part(Of DataGridView)(form, "DataGridView1")("ItemName", 0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub ACuttingDistributionIsVoidedOnlyAsTheRowInTheIdBoxAsks()
        TestDatabase.Fresh()
        ' CD-1 is active (status 1), and CD-2 is already void (status 0) with no reason.
        TestDatabase.Scalar("insert into scm_CuttingDistribution (CuttingDistributionID, EntryOn, DistributionStatus, EmployeeID, ScheduleNo) values ('CD-1', datetime('now','localtime'), 1, 'E1', 'PS-1'), ('CD-2', datetime('now','localtime'), 0, 'E2', 'PS-1')")
        ' The form's caption is set before Show, so it is in place while the form loads.
        Using prompts As New Prompts(DialogResult.Yes), form As scm_CuttingDistributionEdit = Opened(Of scm_CuttingDistributionEdit)(Sub(f) f.Text = "Cutting Distribution Edit")
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal({"CD-1", "CD-2"}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("CuttingDistributionID").Value)).ToArray())
            ' The active CD-1 is picked by its row header; a click on a cell of the voided CD-2 then leaves the button to CD-1.
            grid.CurrentCell = grid(0, 0)
            ' The row-header double-click on row 0 puts CD-1 in the ID box.
            Handle(form, "DataGridView1_RowHeaderMouseDoubleClick", New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
            ' A content click on column 1 of row 1 (CD-2) must leave the void to the ID box's
            ' CD-1.
            Handle(form, "DataGridView1_CellContentClick", New DataGridViewCellEventArgs(1, 1))
            Part(Of TextBox)(form, "TextBoxStatusUpdateFor").Text = "Wrong style"
            Part(Of Button)(form, "ButtonVoid").PerformClick()
            ' Only CD-1 gets the reason; CD-2 stays 0 with an empty reason, shown through
            ' coalesce.
            Assert.Equal("CD-1 0 Wrong style, CD-2 0 ", TestDatabase.Scalar("select group_concat(CuttingDistributionID || ' ' || DistributionStatus || ' ' || coalesce(DistributionStatusUpdateFor, ''), ', ') from (select * from scm_CuttingDistribution order by CuttingDistributionID)"))
        End Using
    End Sub

    <Fact>
    Public Sub AReceiptIsSavedFinallyOnlyAfterItsDraft()
        TestDatabase.Fresh()
        TwoItems()
        Using prompts As New Prompts(DialogResult.Yes), form As New scm_ItemReceive
            Part(Of Control)(form, "ButtonSave").Visible = True
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Yarn Mills"
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "CH-2"
            Part(Of TextBox)(form, "TextBoxItemCodeS").Text = "I001"
            ' The handler's name differs in case from the textbox's, and GetMethod matches that
            ' exact name.
            Handle(form, "TextBoxItemCodes_KeyUp", New KeyEventArgs(Keys.Enter))
            Part(Of DataGridView)(form, "DataGridView1")("Qty", 0).Value = "5"
            Part(Of Button)(form, "ButtonSave").PerformClick()
            Assert.Equal("Before final save you need to save as draft.", prompts.Messages.Single())
        End Using
        ' The refused save leaves no master and no stock change.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from scm_ItemReceiveMaster"))
        Assert.Equal(0L, TestDatabase.Scalar("select ItemStockInHand from scm_Items where ItemCode = 'I001'"))
    End Sub

    <Fact>
    Public Sub NoMoreThanTheStockIsDistributedOrConsumed_AndADeletedConsumptionComesBack()
        TestDatabase.Fresh()
        TwoItems()
        TestDatabase.Scalar("update scm_Items set ItemStockInHand = 10 where ItemCode = 'I001'")
        Using prompts As New Prompts(DialogResult.Yes)
            Using form As scm_ItemDistribute = Opened(Of scm_ItemDistribute)(Sub(f) Part(Of ComboBox)(f, "ComboBoxTransferFrom").Text = "Central")
                Part(Of ComboBox)(form, "ComboBoxTransferTo").Text = "Department 1"
                ' 11 asked against 10 in stock is refused by name of the item.
                AddByCode(form, "11", Date.Today)
                Assert.Equal("Not enough stock of Cotton Yarn.", prompts.Messages.Last())
            End Using
            Using form As scm_ItemConsume = Opened(Of scm_ItemConsume)(Sub(f) Part(Of ComboBox)(f, "ComboBoxWarehouse").Text = "Central")
                Part(Of ComboBox)(form, "ComboBoxConsumeType").Text = "Wastage"
                AddByCode(form, "11", Date.Today)
                Assert.Equal("Not enough stock of Cotton Yarn.", prompts.Messages.Last())
                ' After the refusal, the same line is cut to 4 and saved, so 10 − 4 = 6.
                Part(Of DataGridView)(form, "DataGridView1")("Qty", 0).Value = "4"
                Part(Of Button)(form, "btnSave").PerformClick()
                Assert.Equal(6L, TestDatabase.Scalar("select ItemStockInHand from scm_Items where ItemCode = 'I001'"))
                ' The wastage listed is picked and deleted: its 4 go back to Central.
                Part(Of Button)(form, "ButtonShow").PerformClick()
                ' Clicking the first listed consumption picks it for ButtonDelete.
                Handle(form, "DataGridViewMaterialReceive_CellClick", New DataGridViewCellEventArgs(0, 0))
                Part(Of Button)(form, "ButtonDelete").PerformClick()
                Assert.Equal("Record deleted.", prompts.Messages.Last())
            End Using
        End Using
        ' The refused distribution wrote no row, the deleted wastage is gone, and its 4 are back:
        ' 6 + 4 = 10.
        Assert.Equal("0 0 10", TestDatabase.Scalar("select (select count(*) from scm_ItemDistribute) || ' ' || (select count(*) from scm_ItemConsume) || ' ' || ItemStockInHand from scm_Items where ItemCode = 'I001'"))
    End Sub

    <Fact>
    Public Sub NoMoreThanWasReceivedGoesBackToTheParty()
        TestDatabase.Fresh()
        TwoItems()
        TestDatabase.Scalar("insert into scm_ItemReceive (PRODUCT_CODE, CHALLAN_NUMBER, SUPPLIER, RECEIVE_DATE, QUANTITY, Weight, Size, PRICE, VAT, BATCH, WarehouseNo) values ('I001', 'CH-1', 'S01', '" & Date.Today.ToString("yyyy-MM-dd") & " 09:00:00', 5, 0, 0, 40, 0, 'B1', '')")
        Using prompts As New Prompts(DialogResult.Yes)
            Using form As scm_ItemReturnToParty = Opened(Of scm_ItemReturnToParty)(Sub(f) Part(Of ComboBox)(f, "ComboBoxReturnFrom").Text = "Central")
                Part(Of Button)(form, "ButtonShowReceive").PerformClick()
                form.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
                ' Only 5 were received, so a return of 6 is refused.
                Part(Of DataGridView)(form, "DataGridView2")("RETURN_QUANTITY", 0).Value = "6"
                Part(Of Button)(form, "btnSave").PerformClick()
                Assert.Equal("Return quantity is more than received of Cotton Yarn.", prompts.Messages.Single())
            End Using
        End Using
        ' The refusal writes no return row.
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from scm_ItemReturnToParty"))
    End Sub

    <Fact>
    Public Sub AReturnToThePartyIsDeletedOnlyOnYes_AndNoStockComesBackForARecordNoLongerThere()
        TestDatabase.Fresh()
        TwoItems()
        ' The stock of 5 matches the receipt, so the saved return of 2 leaves 3.
        TestDatabase.Scalar("update scm_Items set ItemStockInHand = 5 where ItemCode = 'I001'")
        TestDatabase.Scalar("insert into scm_ItemReceive (PRODUCT_CODE, CHALLAN_NUMBER, SUPPLIER, RECEIVE_DATE, QUANTITY, Weight, Size, PRICE, VAT, BATCH, ExpireDate, WarehouseNo) values ('I001', 'CH-1', 'S01', '" & Date.Today.ToString("yyyy-MM-dd") & " 09:00:00', 5, 0, 0, 40, 0, 'B1', '2030-01-01', '')")
        Using prompts As New Prompts(DialogResult.Yes), form As scm_ItemReturnToParty = Opened(Of scm_ItemReturnToParty)(Sub(f) Part(Of ComboBox)(f, "ComboBoxReturnFrom").Text = "Central")
            Part(Of Button)(form, "ButtonShowReceive").PerformClick()
            form.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            Part(Of DataGridView)(form, "DataGridView2")("RETURN_QUANTITY", 0).Value = "2"
            Part(Of Button)(form, "btnSave").PerformClick()
            Dim listed As DataGridView = Part(Of DataGridView)(form, "DataGridViewMaterialReceive")
            listed.CurrentCell = listed(0, 0)
            ' A header click on the listed return picks it before the delete is asked for.
            Handle(form, "DataGridViewMaterialReceive_RowHeaderMouseClick", New DataGridViewCellMouseEventArgs(-1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
            ' Answered No: the row stays in the list, as the record stays.
            prompts.Dispose()
            Using no As New Prompts(DialogResult.No)
                Dim asked As New DataGridViewRowCancelEventArgs(listed.Rows(0))
                Handle(form, "DataGridViewMaterialReceive_UserDeletingRow", asked)
                ' Answering No sets Cancel, so the grid keeps the row.
                Assert.True(asked.Cancel)
            End Using
            ' Answered Yes for a return that another user has deleted meanwhile: no stock comes back.
            TestDatabase.Scalar("delete from scm_ItemReturnToParty")
            Using yes As New Prompts(DialogResult.Yes)
                Handle(form, "DataGridViewMaterialReceive_UserDeletingRow", New DataGridViewRowCancelEventArgs(listed.Rows(0)))
                ' Deleting-row and deleted-row are sent in the order the grid raises them, with
                ' the Yes answer in between.
                Handle(form, "DataGridViewMaterialReceive_UserDeletedRow", New DataGridViewRowEventArgs(listed.Rows(0)))
                Assert.Equal("No record was deleted.", yes.Messages.Last())
            End Using
        End Using
        ' Stock stays at 5 − 2 = 3; nothing is added back for the vanished return.
        Assert.Equal(3L, TestDatabase.Scalar("select ItemStockInHand from scm_Items where ItemCode = 'I001'"))
    End Sub

    <Fact>
    Public Sub ADistributionsDataFileIsMailed()
        TestDatabase.Fresh()
        TwoItems()
        TestDatabase.Scalar("insert into scm_ItemDistributeMaster (CHALLAN_NUMBER, TRANSFER_TO, TRANSFER_FROM, TRANSFER_DATE) values ('D-1', 'Department 1', 'Central', '2026-12-10 10:00:00')")
        TestDatabase.Scalar("insert into scm_ItemDistribute (CHALLAN_NUMBER, PRODUCT_Code, Quantity, Price, BATCH) values ('D-1', 'I001', 12, 40, 'B1')")
        ' A GUID in "N" form makes the file name unique per run, so runs do not read each other's
        ' files.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "alnolia-distribution-" & Guid.NewGuid().ToString("N") & ".xml")
        Using peer As New SmtpPeer, prompts As New Prompts(DialogResult.OK)
            ' The mail settings row for 'scm Item Distribute' points SMTP at the local peer's
            ' port.
            TestDatabase.Scalar("insert into EmailCommunication (EmailFor, MailFrom, SMTPHost, SMTPPort, MailSubject, MailBody) values ('scm Item Distribute', 'store@example.com', '127.0.0.1', " & peer.Port & ", 'Distribution', 'Data file attached.')")
            Using form As scm_ItemDistribute = Opened(Of scm_ItemDistribute)(Sub(f) Part(Of ComboBox)(f, "ComboBoxTransferFrom").Text = "Central")
                Part(Of TextBox)(form, "TextBoxChallanNo").Text = "D-1"
                Part(Of TextBox)(form, "TextBoxFile").Text = file
                ' The data file for challan D-1 is written to the path in TextBoxFile before the
                ' mail that attaches it.
                Part(Of Button)(form, "ButtonCreateDataFile").PerformClick()
                Part(Of TextBox)(form, "TextBoxEmailTo").Text = "dept1@example.com"
                Part(Of Button)(form, "ButtonSendEmail").PerformClick()
                Assert.Equal({"Successful", "Email sent."}, prompts.Messages.ToArray())
            End Using
            Dim mail As SmtpPeer.Message = peer.Messages.Single()
            Assert.Equal({"<dept1@example.com>"}, mail.Recipients.ToArray())
            ' The subject is the stored 'Distribution' followed by the challan number.
            Assert.Contains("Subject: Distribution D-1", mail.Data)
            Assert.Contains(IO.Path.GetFileName(file), mail.Data)
        End Using
        Dim data As New DataSet
        data.ReadXml(file)
        ' The written XML reads back as one row with the challan's destination, item, quantity and
        ' batch.
        Assert.Equal("Department 1 I001 12 B1", data.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("TRANSFER_TO") & " " & r("PRODUCT_Code") & " " & r("Quantity") & " " & r("BATCH")).Single())
        IO.File.Delete(file)
    End Sub
End Class
