Imports System.Reflection

''' <summary>Stock transferred to a branch (StockOutProductTransfer): pick the branch and an item, save.</summary>
Public Class BranchTransferTests
    ''' <summary>
    ''' Reads a control by name through reflection, including private ones, and casts it to T.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Transfers three units of one product to a branch and checks the slip, the stock count and
    ''' which remaining units were used.
    ''' </summary>
    <Fact>
    Public Sub HeadOfficeTransfersThreeUnitsToUttara()
        TestDatabase.Fresh()
        ' Six units are in hand, selling at 50 and costing 30 each, which gives the totals
        ' asserted later.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 6, 2, 1)")
        For i As Integer = 1 To 6
            ' Adds one row per remaining unit; rows 1 to 4 get the earlier receive date and rows 5
            ' and 6 the later one.
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-01-0" & If(i > 4, 2, 1) & "', '2028-01-01')")
        Next
        ' The Company row supplies the default "from" branch, and the Branches row supplies the
        ' destination and the e-mail filled in when it is picked.
        TestDatabase.Scalar("insert into Company (COMPANY_BRANCH, COMPANY_NAME) values ('Head Office', 'AlnoLia'); insert into Branches (BRANCH_TITLE, BRANCH_EMAIL) values ('Uttara', 'uttara@example.com')")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductTransfer
            form.Show()
            Application.DoEvents()
            Assert.Equal("Head Office", Part(Of ComboBox)(form, "ComboBoxTransferFrom").Text)
            Part(Of ComboBox)(form, "ComboBoxTransferTo").Text = "Uttara"
            Assert.Equal("uttara@example.com", Part(Of TextBox)(form, "TextBoxEmailTo").Text)
            ' Unticked, the form takes items typed in by hand instead of loading them from a
            ' requisition.
            Part(Of CheckBox)(form, "CheckBoxRequisitionNo").Checked = False
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid.Rows.Add()
            ' Setting the code cell fills in the product's name in the same row.
            grid("ProductCodeSearch", 0).Value = "P001"
            Assert.Equal("Green Tea", grid("dgvProductName", 0).Value)
            grid("Qty", 0).Value = "3"
            ' The total cost is quantity times unit cost: 3 × 30 = 90.
            Assert.Equal("90", Part(Of TextBox)(form, "TextBoxTotalCostPrice").Text)
            ' The form is shown on its own rather than inside an MDI parent, so PerformClick runs
            ' the save handler here.
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Are you sure to transfer?", "Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("Uttara", Part(Of DataGridView)(form, "DataGridViewMaterialReceive")("TRANSFER_TO", 0).Value)
        End Using
        ' The master row holds the cost total of 90 and the sales total of 3 × 50 = 150, along
        ' with the user who entered it.
        Assert.Equal("Uttara Head Office 90 150 admin", TestDatabase.Scalar("select TRANSFER_TO || ' ' || TRANSFER_FROM || ' ' || TotalCostPrice || ' ' || TotalPrice || ' ' || ENTRY_BY from STOCK_OUT_PRODUCT_TRANSFER_MASTER"))
        Assert.Equal("P001 3 50 30", TestDatabase.Scalar("select t.PRODUCT_CODE || ' ' || t.QUANTITY || ' ' || t.PRICE || ' ' || t.UNIT_COST from STOCK_OUT_PRODUCT_TRANSFER t join STOCK_OUT_PRODUCT_TRANSFER_MASTER m on m.CHALLAN_NUMBER = t.CHALLAN_NUMBER"))
        ' Stock in hand drops from 6 to 3.
        Assert.Equal(3L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        ' The three units are taken from the older date first: of the four older rows, one is
        ' left, and both newer rows remain.
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Receive_Date = '2026-01-01'"))
    End Sub

    ''' <summary>
    ''' Adds an item by scanning its code, then issues it from a lot picked by hand instead of the
    ''' older one.
    ''' </summary>
    <Fact>
    Public Sub AScannedItemIsIssuedFromItsOlderLot()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 4, 2, 1)")
        For i As Integer = 1 To 4
            ' Units 1 and 2 are lot A with the earlier date; units 3 and 4 are lot B with the
            ' later date.
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '" & If(i > 2, "B", "A") & "', 30, '2026-01-0" & If(i > 2, 2, 1) & "', '2028-01-01')")
        Next
        TestDatabase.Scalar("insert into Company (COMPANY_BRANCH, COMPANY_NAME) values ('Head Office', 'AlnoLia'); insert into Branches (BRANCH_TITLE, BRANCH_EMAIL) values ('Uttara', 'uttara@example.com')")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductTransfer
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxTransferTo").Text = "Uttara"
            Part(Of CheckBox)(form, "CheckBoxRequisitionNo").Checked = False
            Dim code As TextBox = Part(Of TextBox)(form, "TextBoxItemCode")
            code.Text = "P001"
            ' Enter in the code box adds the product as a new line in the grid.
            form.GetType().GetMethod("TextBoxItemCode_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {code, New KeyEventArgs(Keys.Enter)})
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid.CurrentCell = grid("Qty", 0)
            ' Clicking the quantity cell lists the product's lots, with their remaining counts, in
            ' the second grid.
            form.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {grid, New DataGridViewCellEventArgs(grid.CurrentCell.ColumnIndex, 0)})
            Dim lots As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            ' The placeholder new row is skipped so that only real lots are joined: two units in A
            ' and two in B.
            Assert.Equal("A 2, B 2", String.Join(", ", lots.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("dgvBATCH").Value & " " & r.Cells("dgvQTY").Value)))
            ' Entering 1 for lot B puts that lot and quantity on the line and sets the line's
            ' quantity to 1.
            lots("dgvIssueQuantity", 1).Value = 1
            Assert.Equal("B 1 1", grid("Batch", 0).Value & " " & grid("BatchQuantity", 0).Value & " " & grid("Qty", 0).Value)
            ' Clicking the line again shows the quantity issued from its one lot.
            form.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {grid, New DataGridViewCellEventArgs(grid.CurrentCell.ColumnIndex, 0)})
            ' The lot grid is rebuilt from the line, so lot A shows no quantity and lot B shows 1.
            Assert.Equal(" 1", lots("dgvIssueQuantity", 0).Value & " " & lots("dgvIssueQuantity", 1).Value)
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Are you sure to transfer?", "Record saved properly."}, prompts.Messages.ToArray())
        End Using
        ' One B row is removed and both A rows stay, so the lot picked by hand is used even though
        ' A is older.
        Assert.Equal("A A B", TestDatabase.Scalar("select group_concat(BATCH, ' ') from (select BATCH from STOCK_IN_PRODUCT_RECEIVE_REMAIN order by BATCH)"))
        ' Stock in hand drops from 4 to 3.
        Assert.Equal(3L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
    End Sub

    ''' <summary>
    ''' Loads a branch requisition into the grid, checks that a failed save changes nothing, then
    ''' saves it and marks the requisition as transferred.
    ''' </summary>
    <Fact>
    Public Sub ABranchRequisitionIsTransferredAsRequested()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND) values ('P001', 'Green Tea', 50, 30, 0, 1, 4)")
        For i As Integer = 1 To 4
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-01-01', '2028-01-01')")
        Next
        TestDatabase.Scalar("insert into Company (COMPANY_BRANCH) values ('Head Office'); insert into Branches (BRANCH_TITLE) values ('Uttara')")
        ' The requisition asks for 2 units of the first product; the second line is added below.
        TestDatabase.Scalar("insert into InventoryRequisitionMasterDepartment (RequisitionNumber, RequisitionFrom, RequisitionDate, AuthorizationApproveDate) values ('R-2', 'Uttara', '2026-12-01', '2026-12-02'); insert into InventoryRequisitionDetailsDepartment (RequisitionNumber, RequisitionFrom, SN, InventoryCode, OrderQuantity) values ('R-2', 'Uttara', 1, 'P001', 2)")
        ' Milk is asked for 3 with only 2 units (at 40) left, so 2 are sent, each still costing 40.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND) values ('P002', 'Milk', 60, 35, 0, 1, 2); insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P002', '1', 40, '2026-01-01', '2028-01-01'), ('P002', '1', 40, '2026-01-01', '2028-01-01'); insert into InventoryRequisitionDetailsDepartment (RequisitionNumber, RequisitionFrom, SN, InventoryCode, OrderQuantity) values ('R-2', 'Uttara', 2, 'P002', 3)")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductTransfer
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxTransferTo").Text = "Uttara"
            Part(Of CheckBox)(form, "CheckBoxRequisitionNo").Checked = True
            ' With the requisition box ticked, typing the number fills the grid with the requested
            ' lines.
            Part(Of TextBox)(form, "TextBoxRequisitionNo").Text = "R-2"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The first line is requested as 2 at a unit cost of 30, giving 60.
            Assert.Equal("P001 Green Tea 2 60", grid("ProductCode", 0).Value & " " & grid("dgvProductName", 0).Value & " " & grid("Qty", 0).Value & " " & grid("TotalCostPrice", 0).Value)
            grid("Qty", 1).Value = 2
            ' The unit cost comes from the remaining lot's price of 40, not the product's cost of
            ' 35: 2 × 40 = 80, and 60 + 80 = 140 for the whole slip.
            Assert.Equal("40 80 140", grid("UnitPrice", 1).Value & " " & grid("TotalCostPrice", 1).Value & " " & Part(Of TextBox)(form, "TextBoxTotalCostPrice").Text)
            ' A database error on the second line leaves the requisition, the stock and the slips as they were.
            TestDatabase.Scalar("create trigger Refuse before insert on STOCK_OUT_PRODUCT_TRANSFER when new.PRODUCT_CODE = 'P002' begin select raise(abort, 'refused'); end")
            Part(Of Button)(form, "btnSave").PerformClick()
            ' The expected string means both stock counts are still 4 and 2, all 6 remaining rows
            ' are there, no master row exists, and the requisition flag is empty; the whole save
            ' was undone together.
            Assert.Equal("4 2 6 0 ", TestDatabase.Scalar("select group_concat(PRODUCT_STOCK_IN_HAND, ' ') || ' ' || (select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN) || ' ' || (select count(*) from STOCK_OUT_PRODUCT_TRANSFER_MASTER) || ' ' || coalesce((select IsTransfered from InventoryRequisitionMasterDepartment), '') from PRODUCT"))
            TestDatabase.Scalar("drop trigger Refuse")
            ' Messages from the failed attempt are cleared so that only the retry's prompts are
            ' compared.
            prompts.Messages.Clear()
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Are you sure to transfer?", "Record saved properly."}, prompts.Messages.ToArray())
        End Using
        ' The master row carries the requisition number, and the requisition is now flagged as
        ' transferred.
        Assert.Equal("R-2 2 True", TestDatabase.Scalar("select m.RequisitionNumber || ' ' || t.QUANTITY from STOCK_OUT_PRODUCT_TRANSFER_MASTER m join STOCK_OUT_PRODUCT_TRANSFER t on t.CHALLAN_NUMBER = m.CHALLAN_NUMBER") & " " & TestDatabase.Scalar("select IsTransfered from InventoryRequisitionMasterDepartment").ToString())
        ' Stock goes from 4 to 2 and from 2 to 0; the second line keeps the lot cost of 40, and
        ' the total stays at 140.
        Assert.Equal("2 0 40 140", TestDatabase.Scalar("select group_concat(PRODUCT_STOCK_IN_HAND, ' ') || ' ' || (select UNIT_COST from STOCK_OUT_PRODUCT_TRANSFER where PRODUCT_CODE = 'P002') || ' ' || (select TotalCostPrice from STOCK_OUT_PRODUCT_TRANSFER_MASTER) from PRODUCT"))
    End Sub

    ''' <summary>
    ''' Printing a saved challan must not stop the next product code from being looked up.
    ''' </summary>
    <Fact>
    Public Sub AfterAChallanIsPrintedTheNextItemIsStillFoundByItsCode()
        TestDatabase.Fresh()
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        TestDatabase.Scalar("insert into Company (COMPANY_BRANCH, COMPANY_NAME) values ('Head Office', 'AlnoLia'); insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND) values ('P001', 'Green Tea', 50, 30, 0, 1, 6)")
        TestDatabase.Scalar("insert into STOCK_OUT_PRODUCT_TRANSFER_MASTER (CHALLAN_NUMBER, TRANSFER_TO, TRANSFER_FROM, TRANSFER_DATE, ENTRY_BY) values ('20261200001', 'Kitchen', 'Store', '2026-12-01 10:00:00', 'admin'); insert into STOCK_OUT_PRODUCT_TRANSFER (CHALLAN_NUMBER, PRODUCT_CODE, QUANTITY, PRICE, UNIT_COST) values ('20261200001', 'P001', 2, 50, 30)")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductTransfer
            form.Show()
            Application.DoEvents()
            Part(Of TextBox)(form, "TextBoxChallanNo").Text = "20261200001"
            Part(Of Button)(form, "ButtonPrintBill").PerformClick()
            ' Single also checks that printing opened exactly one report window.
            Application.OpenForms.OfType(Of Report)().Single().Close()
            Part(Of CheckBox)(form, "CheckBoxRequisitionNo").Checked = False
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid.Rows.Add()
            grid("ProductCodeSearch", 0).Value = "P001"
            Assert.Equal("Green Tea", grid("dgvProductName", 0).Value)
            ' The lookup after printing succeeds without any message.
            Assert.Empty(prompts.Messages)
        End Using
    End Sub
End Class
