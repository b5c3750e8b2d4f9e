Imports System.Reflection

''' <summary>SCM: production plan of a style's quantity, its schedule, and their workbooks.</summary>
Public Class ScmPlanTests
    ''' <summary>
    ''' Reads a control off a form by property name through reflection, including non-public ones,
    ''' and casts it to T.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub AStylesQuantityIsPlannedScheduledAndPreviewed()
        TestDatabase.Fresh()
        ' ScmReceiveTests.TwoItems supplies the items the style's materials refer to.
        ScmReceiveTests.TwoItems()
        TestDatabase.Scalar("insert into scm_Products (ProductCode, ProductName) values ('P1', 'Jeans')")
        ' Style ST-7 has 20 finished goods in stock and a carton figure of 12.
        TestDatabase.Scalar("insert into scm_Styles (StyleNo, ProductName, StyleStockInHand, StyleCTN) values ('ST-7', 'Jeans', 20, 12)")
        ' Each unit of ST-7 needs 1.5 of I001 Cotton Yarn and 1 of I002 Zipper.
        TestDatabase.Scalar("insert into scm_StyleItems (StyleNo, ItemType, ItemCode, Item, RequiredQty) values ('ST-7', 'Raw', 'I001', 'Cotton Yarn', 1.5), ('ST-7', 'Sewing', 'I002', 'Zipper', 1)")
        ' A delivery two months ahead keeps every date in the plan later than today, whenever the
        ' test runs.
        Dim delivery As Date = Date.Today.AddMonths(2)
        Dim plan As String
        ' The print previews write their workbooks into this folder, so it is created first.
        IO.Directory.CreateDirectory("C:/Users/Public/Documents")
        Using prompts As New Prompts(DialogResult.Yes)
            Using form As New scm_PlanProduction
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxPlanNumber").Text = "PL-1"
                Part(Of ComboBox)(form, "ComboBoxBuyer").Text = "Buyer A"
                Part(Of ComboBox)(form, "ComboBoxStyleNo").Text = "ST-7"
                ' Focus can't really leave the combo box here, so its LostFocus handler is called
                ' to load the style onto the first grid row.
                form.GetType().GetMethod("ComboBoxStyleNo_LostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                grid("BuyerProposedDeliveryDate", 0).Value = delivery
                grid("FactoryProposedDeliveryDate", 0).Value = delivery.AddDays(-7)
                ' 120 ordered, 20 in stock: 100 to produce, each with 1.5 yarn.
                grid("Qty", 0).Value = "120"
                ' Name and stock come from the style: 120 - 20 = 100 to produce, and the plan
                ' total is that 100.
                Assert.Equal("Jeans 20 100 100", grid("dgvProductName", 0).Value & " " & grid("FinishedGoodStock", 0).Value & " " & grid("ProductionQuantity", 0).Value & " " & Part(Of TextBox)(form, "TextBoxTotalProduction").Text)
                ' For Cotton Yarn the cutting text holds 120 ordered, 100 to produce, 0 in stock,
                ' then 150 = 100 × 1.5 and 180 = 120 × 1.5 of yarn.
                Assert.Contains("#Cotton Yarn#120#100#0#150#180#150#", CStr(grid("CuttingItems", 0).Value))
                ' A search button that gets focus without a pick keeps the plan being entered.
                gSearchValue = ""
                For Each handler As String In {"ButtonDraftList_GotFocus", "ButtonPlanNumber_GotFocus", "ButtonOrderNumber_GotFocus"}
                    form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                Next
                Assert.Equal("PL-1 Buyer A ST-7", Part(Of TextBox)(form, "TextBoxPlanNumber").Text & " " & Part(Of ComboBox)(form, "ComboBoxBuyer").Text & " " & grid("StyleNo", 0).Value)
                ' A plan is saved for good only once it is saved as a draft.
                Part(Of Button)(form, "ButtonSave").PerformClick()
                Assert.Equal("Before final save you need to save as draft.", prompts.Messages.Last())
                ' The shipment date is set before the draft saves, so the database check below has
                ' a known value.
                Part(Of DateTimePicker)(form, "DateTimePickerShipment").Value = delivery
                ' Saved twice as a draft, the second time as an edit: the shipment date stays.
                Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
                Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
                Part(Of Button)(form, "ButtonSave").PerformClick()
                Assert.Equal("Record saved properly.", prompts.Messages.Last())
                ' The plan number is read back from the box rather than assumed, and every later
                ' lookup uses it.
                plan = Part(Of TextBox)(form, "TextBoxPlanNumber").Text
                Part(Of Button)(form, "ButtonPrintPreview").PerformClick()
                ' The preview writes a workbook named after the plan number.
                Assert.True(IO.File.Exists("C:/Users/Public/Documents/Plan_" & plan & ".xlsx"))
            End Using
            ' The plan's style line keeps the 120 ordered and the 100 to produce.
            Assert.Equal("ST-7 120 100", TestDatabase.Scalar("select StyleNo || ' ' || QTY || ' ' || ProductionQuantity from scm_PlanningStyles where PlanNo = '" & plan & "'"))
            ' date() drops the time part, and the shipment date stays as set through the second
            ' draft save.
            Assert.Equal(delivery.ToString("yyyy-MM-dd"), TestDatabase.Scalar("select date(ShipmentDate) from scm_Planning where PlanNo = '" & plan & "'"))
            Using form As New scm_PlanProductionSchedule
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxPlanNumber").Text = plan
                ' ButtonAdd loads the saved plan's line, and its 120 ordered becomes the total
                ' quantity.
                Part(Of Button)(form, "ButtonAdd").PerformClick()
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                Assert.Equal("120", Part(Of TextBox)(form, "TextBoxTotalQTY").Text)
                ' 60 of the 120 go into this schedule, produced over ten days starting today.
                grid("ScheduleQty", 0).Value = "60"
                grid("ProductionStartDate", 0).Value = Date.Today
                grid("ProductionEndDate", 0).Value = Date.Today.AddDays(10)
                Part(Of Button)(form, "ButtonSave").PerformClick()
                Assert.Equal("Record saved properly.", prompts.Messages.Last())
                ' The schedule number is whatever the save assigned.
                Dim schedule As String = Part(Of TextBox)(form, "TextBoxScheduleNo").Text
                ' Focus on the search buttons without a pick must leave the plan, the schedule and
                ' the 60 in place.
                For Each handler As String In {"ButtonPlanNumber_GotFocus", "ButtonPlanSchedule_GotFocus"}
                    form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                Next
                Assert.Equal(plan & " " & schedule & " 60", Part(Of TextBox)(form, "TextBoxPlanNumber").Text & " " & Part(Of TextBox)(form, "TextBoxScheduleNo").Text & " " & grid("ScheduleQty", 0).Value)
                Assert.Equal(plan & " ST-7 60", TestDatabase.Scalar("select PlanNo || ' ' || StyleNo || ' ' || ScheduleQty from scm_PlanningSchedule where ScheduleNo = '" & schedule & "'"))
                ' The materials follow the 60 scheduled units: 60 × 1.5 = 90 of yarn and 60 × 1 =
                ' 60 zippers. In this data the Raw item lands in Department 1 and the Sewing item
                ' in Department 2, and the subquery orders by item name so the yarn is listed
                ' first.
                Assert.Equal("Cotton Yarn Department 1 90; Zipper Department 2 60", TestDatabase.Scalar("select group_concat(ItemName || ' ' || DepartmentName || ' ' || ScheduleRequiredQty, '; ') from (select * from scm_PlanningScheduleItems where ScheduleNo = '" & schedule & "' order by ItemName)"))
                Part(Of Button)(form, "ButtonPrintPreview").PerformClick()
                Assert.True(IO.File.Exists("C:/Users/Public/Documents/Schedule_" & schedule & ".xlsx"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ASavedScheduleIsReopenedAndItsMaterialsEdited()
        TestDatabase.Fresh()
        ScmReceiveTests.TwoItems()
        ' ST-8 has no finished goods in stock, unlike ST-7.
        TestDatabase.Scalar("insert into scm_Styles (StyleNo, ProductName, StyleStockInHand, StyleCTN) values ('ST-7', 'Jeans', 20, 12), ('ST-8', 'Shirt', 0, 12)")
        TestDatabase.Scalar("insert into scm_StyleItems (StyleNo, ItemType, ItemCode, Item, RequiredQty) values ('ST-7', 'Raw', 'I001', 'Cotton Yarn', 1.5), ('ST-7', 'Raw', 'I002', 'Zipper', 1), ('ST-8', 'Raw', 'I002', 'Zipper', 1)")
        TestDatabase.Scalar("insert into scm_Planning (PlanNo, BuyerName, ShipmentDate, OrderNumber) values ('PL-1', 'Buyer A', '2027-01-20 00:00:00', 'SO-1')")
        ' Plan PL-1 has two lines: ST-7 with 120 ordered and 100 to produce, and ST-8 with 50
        ' ordered and 50 to produce.
        TestDatabase.Scalar("insert into scm_PlanningStyles (PlanNo, ProductCode, StyleNo, BuyerProposedDeliveryDate, QTY, FinishedGoodStock, ProductionQuantity, CTN, CBM, GrossWeight, NetWeight) values ('PL-1', 'P1', 'ST-7', '2027-01-10 00:00:00', 120, 20, 100, 10, 1, 100, 90), ('PL-1', 'P1', 'ST-8', '2027-01-10 00:00:00', 50, 0, 50, 5, 1, 50, 45)")
        ' Schedule S1 takes 60 units of ST-7 and 30 of ST-8.
        TestDatabase.Scalar("insert into scm_PlanningSchedule (ScheduleNo, PlanNo, StyleNo, BuyerProposedDeliveryDate, ProductionQuantityPrevious, ScheduleQty, ProductionStartDate, ProductionEndDate, ScheduleStatus, ShipmentQty) values ('S1', 'PL-1', 'ST-7', '2027-01-10 00:00:00', 0, 60, '2026-12-01 00:00:00', '2026-12-10 00:00:00', 1, 0), ('S1', 'PL-1', 'ST-8', '2027-01-10 00:00:00', 0, 30, '2026-12-01 00:00:00', '2026-12-10 00:00:00', 1, 0)")
        ' Only ST-7 has material rows in S1: 90 of yarn (60 × 1.5) and 60 zippers for its 60
        ' units.
        TestDatabase.Scalar("insert into scm_PlanningScheduleItems (ScheduleNo, PlanNo, StyleNo, BuyerProposedDeliveryDate, ItemName, DepartmentName, OrderQty, ProductionQty, ScheduleQty, StockQty, NeedQty, TotalRequired, ProductionRequired, ScheduleRequiredQty, SN) values ('S1', 'PL-1', 'ST-7', '2027-01-10 00:00:00', 'Cotton Yarn', 'Department 1', 120, 100, 60, 0, 90, 180, 150, 90, 0), ('S1', 'PL-1', 'ST-7', '2027-01-10 00:00:00', 'Zipper', 'Department 1', 120, 100, 60, 0, 60, 120, 100, 60, 1)")
        Using prompts As New Prompts(DialogResult.Yes), form As New scm_PlanProductionSchedule
            form.Show()
            Application.DoEvents()
            ' Typing the schedule number loads its lines into DataGridView1 and ST-7's materials
            ' into the cutting grid.
            Part(Of TextBox)(form, "TextBoxScheduleNo").Text = "S1"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Dim cutting As DataGridView = Part(Of DataGridView)(form, "DataGridViewCutting")
            Assert.Equal("Cotton Yarn Zipper", cutting("ItemNameCutting", 0).Value & " " & cutting("ItemNameCutting", 1).Value)
            Dim cellClick As MethodInfo = form.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' A click on a column header comes with row index -1.
            cellClick.Invoke(form, {grid, New DataGridViewCellEventArgs(0, -1)})
            ' An edit of a material row recomputes it and goes back into the schedule line.
            TestDatabase.Scalar("update scm_Items set ItemStockInHand = 40 where ItemName = 'Cotton Yarn'")
            cutting("ProductionCutting", 0).Value = "100"
            ' After the name come 120 ordered, 100 produced, 60 scheduled, 40 in stock, 50 needed,
            ' then 180 = 120 × 1.5, 150 = 100 × 1.5 and 90 = 60 × 1.5. The need of 50 equals 90 -
            ' 40.
            Assert.Contains("#Cotton Yarn#120#100#60#40#50#180#150#90#", CStr(grid("CuttingItems", 0).Value))
            ' A line with no item name before a named one: the named one fills the first row.
            grid("CuttingItems", 1).Value = "1##########" & vbCrLf & "2#Zipper#50#50#30#0#30#50#50#30#" & vbCrLf
            grid.CurrentCell = grid("SN", 1)
            ' Clicking ST-8's row loads its cutting text into the cutting grid.
            cellClick.Invoke(form, {grid, New DataGridViewCellEventArgs(0, 1)})
            Assert.Equal("Zipper", cutting("ItemNameCutting", 0).Value)
            ' No message box came up during any of these steps.
            Assert.Empty(prompts.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AnOrdersStylesKeepTheirOwnStockAndWorkbookRow()
        TestDatabase.Fresh()
        ScmReceiveTests.TwoItems()
        TestDatabase.Scalar("insert into scm_Products (ProductCode, ProductName) values ('P1', 'Jeans')")
        ' ST-7 has 20 finished goods in stock and ST-8 has 5.
        TestDatabase.Scalar("insert into scm_Styles (StyleNo, ProductName, StyleStockInHand, StyleCTN) values ('ST-7', 'Jeans', 20, 12), ('ST-8', 'Jeans', 5, 12)")
        TestDatabase.Scalar("insert into scm_StyleItems (StyleNo, ItemType, ItemCode, Item, RequiredQty) values ('ST-7', 'Raw', 'I001', 'Cotton Yarn', 1.5), ('ST-7', 'Raw', 'I002', 'Zipper', 1)")
        ' Sales order SO-1 is placed by Buyer A against PO-9.
        TestDatabase.Scalar("insert into scm_SalesOrder (SalesOrderNumber, SalesOrderTo, RefPO) values ('SO-1', 'Buyer A', 'PO-9')")
        ' ST-8 has no items of its own.
        TestDatabase.Scalar("insert into scm_SalesOrderItems (SalesOrderNumber, ProductName, StyleNo, OrderQuantity, POOrderNo, BuyerProposedDeliveryDate, FactoryProposedDeliveryDate, SN) values " &
                            "('SO-1', 'Jeans', 'ST-8', 50, 'PO-9', '" & Date.Today.AddMonths(2).ToString("yyyy-MM-dd") & " 00:00:00', '" & Date.Today.AddMonths(1).ToString("yyyy-MM-dd") & " 00:00:00', 1), " &
                            "('SO-1', 'Jeans', 'ST-7', 120, 'PO-9', '" & Date.Today.AddMonths(2).ToString("yyyy-MM-dd") & " 00:00:00', '" & Date.Today.AddMonths(1).ToString("yyyy-MM-dd") & " 00:00:00', 2)")
        IO.Directory.CreateDirectory("C:/Users/Public/Documents")
        Using prompts As New Prompts(DialogResult.Yes)
            Using form As New scm_PlanProduction
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxPlanNumber").Text = "PL-2"
                ' Typing the order number loads both order lines into the plan grid.
                Part(Of TextBox)(form, "TextBoxOrderNo").Text = "SO-1"
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                ' Each line shows the finished goods in stock of its own style.
                Assert.Equal("ST-7 20; ST-8 5", String.Join("; ", {0, 1}.Select(Function(i) grid("StyleNo", i).Value & " " & grid("FinishedGoodStock", i).Value).OrderBy(Function(t) t)))
                ' The style without items keeps its own row in the workbook.
                Part(Of Button)(form, "ButtonSaveDraft").PerformClick()
                Assert.Equal("Draft saved properly.", prompts.Messages.Last())
                Dim plan As String = Part(Of TextBox)(form, "TextBoxPlanNumber").Text
                Part(Of Button)(form, "ButtonPrintPreview").PerformClick()
                ' The workbook is read as text and searched for each style number as element text.
                Dim book As String = IO.File.ReadAllText("C:/Users/Public/Documents/Plan_" & plan & ".xlsx")
                Assert.Contains(">ST-8<", book)
                Assert.Contains(">ST-7<", book)
            End Using
        End Using
    End Sub
End Class
