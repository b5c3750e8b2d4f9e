Imports System.Reflection

''' <summary>Stock distributed to a department (StockOutProductTransferDepartment): pick the department and an item, save.</summary>
Public Class DepartmentTransferTests
    ''' <summary>
    ''' Looks up a control by its property name through reflection, public or not, and casts it to
    ''' T. A misspelt name makes GetProperty return Nothing, so GetValue throws. A wrong T throws
    ''' InvalidCastException. Either way the test fails rather than passing quietly.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub TheStoreDistributesFourUnitsToTheKitchen()
        TestDatabase.Fresh()
        ' P001 starts with 10 in hand, a sales price of 50 and a unit cost of 30, and these
        ' numbers drive every total asserted below.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 10, 2, 1)")
        ' Adds ten single-unit stock rows. For i from 1 to 5, If(i > 5, 2, 1) yields 1 and gives
        ' the earlier day. For i from 6 to 10 it yields 2, so five rows carry each receive date.
        For i As Integer = 1 To 10
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-01-0" & If(i > 5, 2, 1) & "', '2028-01-01')")
        Next
        TestDatabase.Scalar("insert into Department (Name, Active) values ('Store', 1), ('Kitchen', 1)")
        ' Every message the form shows while prompts lives is read back in order from
        ' prompts.Messages, with Yes passed as the answer given to confirmations.
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductTransferDepartment
            ' Opened as Main's Item Distribute To Department opens it, without the MDI parent.
            ModUpdateDatabase.GetDepartmentList(Part(Of ComboBox)(form, "ComboBoxTransferFrom"), UserType)
            form.Show()
            ' Pumps pending window messages so anything the form queued on showing has run before
            ' the controls are filled.
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxTransferFrom").Text = "Store"
            Part(Of ComboBox)(form, "ComboBoxDepartment").Text = "Kitchen"
            ' Unticked, the requisition box leaves the grid to be filled by hand, row by row.
            Part(Of CheckBox)(form, "CheckBoxRequisitionNo").Checked = False
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid.Rows.Add()
            ' Entering the code in the search column is enough for the form to look up the product
            ' and fill its name in the same row.
            grid("ProductCodeSearch", 0).Value = "P001"
            Assert.Equal("Green Tea", grid("dgvProductName", 0).Value)
            ' Qty is given as text, and the total becomes 4 × 30 = 120, the cost of the stock rows
            ' rather than the sales price of 50.
            grid("Qty", 0).Value = "4"
            Assert.Equal("120", Part(Of TextBox)(form, "TextBoxTotalCostPrice").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' Array equality means exactly these two messages appear, confirmation first, with
            ' nothing else shown.
            Assert.Equal({"Are you sure to transfer?", "Record saved properly."}, prompts.Messages.ToArray())
            ' After saving, the form's transfer list is refreshed with the new transfer in its
            ' first row.
            Assert.Equal("Kitchen", Part(Of DataGridView)(form, "DataGridViewMaterialReceive")("TRANSFER_TO", 0).Value)
        End Using
        ' The single master row holds TotalCostPrice 120 = 4 × 30 and TotalPrice 200 = 4 × 50,
        ' with ENTRY_BY admin.
        Assert.Equal("Kitchen Store 120 200 admin", TestDatabase.Scalar("select TRANSFER_TO || ' ' || TRANSFER_FROM || ' ' || TotalCostPrice || ' ' || TotalPrice || ' ' || ENTRY_BY from STOCK_OUT_PRODUCT_TRANSFER_MASTER"))
        ' The detail line joins its master through CHALLAN_NUMBER and keeps both the sale price 50
        ' and the unit cost 30 for the 4 units.
        Assert.Equal("P001 4 50 30", TestDatabase.Scalar("select t.PRODUCT_CODE || ' ' || t.QUANTITY || ' ' || t.PRICE || ' ' || t.UNIT_COST from STOCK_OUT_PRODUCT_TRANSFER t join STOCK_OUT_PRODUCT_TRANSFER_MASTER m on m.CHALLAN_NUMBER = t.CHALLAN_NUMBER"))
        ' Stock in hand drops from 10 to 6.
        Assert.Equal(6L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        ' Only one of the five earlier-dated rows is left, so the four units were taken from the
        ' earliest-received rows, one row per unit.
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Receive_Date = '2026-01-01'"))
    End Sub

    <Fact>
    Public Sub AKitchenRequisitionIsTransferredWithADataFileAndReceivedFromIt()
        TestDatabase.Fresh()
        ' Closes any Report window still open so the Single() lookup after printing finds only
        ' this test's viewer.
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 5, 2, 1)")
        For i As Integer = 1 To 5
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-01-01', '2028-01-01')")
        Next
        TestDatabase.Scalar("insert into Department (Name, Active) values ('Store', 1), ('Kitchen', 1)")
        ' Requisition R-1, raised by the Kitchen and approved, asks for 2 of P001.
        TestDatabase.Scalar("insert into InventoryRequisitionMasterDepartment (RequisitionNumber, RequisitionFrom, RequisitionDate, RequisitionPreparedBy, AuthorizationApproveDate) values ('R-1', 'Kitchen', '2026-12-01', 'chef', '2026-12-02'); insert into InventoryRequisitionDetailsDepartment (RequisitionNumber, RequisitionFrom, SN, InventoryCode, OrderQuantity) values ('R-1', 'Kitchen', 1, 'P001', 2)")
        ' Milk is asked for 3 with only 2 units (at 40) left, so 2 are sent, each still costing 40.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND) values ('P002', 'Milk', 60, 35, 0, 1, 2); insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P002', '1', 40, '2026-01-01', '2028-01-01'), ('P002', '1', 40, '2026-01-01', '2028-01-01'); insert into InventoryRequisitionDetailsDepartment (RequisitionNumber, RequisitionFrom, SN, InventoryCode, OrderQuantity) values ('R-1', 'Kitchen', 2, 'P002', 3)")
        ' Builds a unique temporary path for the data file. The "N" format writes the Guid as 32
        ' digits without hyphens, so repeated runs never share a file.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "transfer-" & Guid.NewGuid().ToString("N") & ".xml")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductTransferDepartment
            ModUpdateDatabase.GetDepartmentList(Part(Of ComboBox)(form, "ComboBoxTransferFrom"), UserType)
            form.Show()
            Application.DoEvents()
            Part(Of ComboBox)(form, "ComboBoxTransferFrom").Text = "Store"
            Part(Of ComboBox)(form, "ComboBoxDepartment").Text = "Kitchen"
            ' Typing the requisition number fills the grid from R-1's detail lines, with the
            ' ordered quantity as the default Qty. P001 gets 2, costing 2 × 30 = 60.
            Part(Of TextBox)(form, "TextBoxRequisitionNo").Text = "R-1"
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal("P001 2 2 60", grid("ProductCode", 0).Value & " " & grid("Requisition", 0).Value & " " & grid("Qty", 0).Value & " " & grid("TotalCostPrice", 0).Value)
            ' Milk's line is lowered to the 2 units in stock, this time set as an Integer rather
            ' than text.
            grid("Qty", 1).Value = 2
            ' Milk costs 40 each, taken from its stock rows and not from PRODUCT_UNIT_COST 35. Its
            ' line is 2 × 40 = 80, and the form total is 60 + 80 = 140.
            Assert.Equal("40 80 140", grid("UnitPrice", 1).Value & " " & grid("TotalCostPrice", 1).Value & " " & Part(Of TextBox)(form, "TextBoxTotalCostPrice").Text)
            ' A database error on the second line leaves the requisition, the stock and the slips as they were.
            TestDatabase.Scalar("create trigger Refuse before insert on STOCK_OUT_PRODUCT_TRANSFER when new.PRODUCT_CODE = 'P002' begin select raise(abort, 'refused'); end")
            Part(Of Button)(form, "btnSave").PerformClick()
            ' One string checks several things at once. Stock in hand stays 5 and 2, and stock
            ' rows stay 5 + 2 = 7. No master row exists, and IsTransfered is still null, which
            ' coalesce turns into the empty string behind the trailing space. Nothing from the
            ' failed save remains.
            Assert.Equal("5 2 7 0 ", TestDatabase.Scalar("select group_concat(PRODUCT_STOCK_IN_HAND, ' ') || ' ' || (select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN) || ' ' || (select count(*) from STOCK_OUT_PRODUCT_TRANSFER_MASTER) || ' ' || coalesce((select IsTransfered from InventoryRequisitionMasterDepartment), '') from PRODUCT"))
            ' The trigger is dropped before retrying so the second save can go through.
            TestDatabase.Scalar("drop trigger Refuse")
            ' Cleared so the message check further down sees only the retry.
            prompts.Messages.Clear()
            Part(Of TextBox)(form, "TextBoxFile").Text = file
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Dim transfers As DataGridView = Part(Of DataGridView)(form, "DataGridViewMaterialReceive")
            ' The first transfer row is made current and its click handler invoked directly, as a
            ' user click would, with EventArgs.Empty as the second argument. This selects the
            ' saved transfer before the data file is created.
            transfers.CurrentCell = transfers("CHALLAN_NUMBER", 0)
            form.GetType().GetMethod("DataGridViewMaterialReceive_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {transfers, EventArgs.Empty})
            Part(Of Button)(form, "ButtonCreateDataFile").PerformClick()
            Application.DoEvents()
            ' The retry shows the confirmation and the saved notice, and creating the data file
            ' adds "Successful".
            Assert.Equal({"Are you sure to transfer?", "Record saved properly.", "Successful"}, prompts.Messages.ToArray())
        End Using
        ' Once the transfer is saved, the requisition is marked as transferred.
        Assert.Equal(True, TestDatabase.Scalar("select IsTransfered from InventoryRequisitionMasterDepartment"))
        ' Seven stock rows, minus 2 for P001 and 2 for milk, leave 3.
        Assert.Equal(3L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN"))
        ' The saved milk line keeps the 40 cost of its stock rows, and the master total stays 140.
        Assert.Equal("40 140", TestDatabase.Scalar("select (select UNIT_COST from STOCK_OUT_PRODUCT_TRANSFER where PRODUCT_CODE = 'P002') || ' ' || TotalCostPrice from STOCK_OUT_PRODUCT_TRANSFER_MASTER"))

        ' The kitchen takes the lines from the data file and sees the transfer in its list.
        Using prompts As New Prompts(DialogResult.Yes), receive As New StockInProductTransferDepartment
            ModUpdateDatabase.GetDepartmentList(Part(Of ComboBox)(receive, "ComboBoxDepartment"), UserType)
            receive.Show()
            Application.DoEvents()
            Part(Of ComboBox)(receive, "ComboBoxDepartment").Text = "Kitchen"
            ' Calls the non-public import routine with the data file's path, as if that file had
            ' been chosen.
            receive.GetType().GetMethod("ImportDataFile", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(receive, {file})
            Dim grid As DataGridView = Part(Of DataGridView)(receive, "DataGridView1")
            ' The receive form totals at sales price: 2 × 50 for P001 plus 2 × 60 for milk gives
            ' 220.
            Assert.Equal("P001 Green Tea 2 220", grid("ProductCode", 0).Value & " " & grid("dgvProductName", 0).Value & " " & grid("Qty", 0).Value & " " & Part(Of TextBox)(receive, "TextBoxTotalSalesPrice").Text)
            ' One more unit found on receipt is scanned in.
            Dim code As TextBox = Part(Of TextBox)(receive, "TextBoxItemCode")
            code.Text = "P001"
            ' Enter on the code box raises Qty on the existing P001 row to 3 and adds 50 to the
            ' total, giving 270.
            receive.GetType().GetMethod("TextBoxItemCode_KeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(receive, {code, New KeyEventArgs(Keys.Enter)})
            Assert.Equal("3 270", grid("Qty", 0).Value & " " & Part(Of TextBox)(receive, "TextBoxTotalSalesPrice").Text)
            Dim sent As DataGridView = Part(Of DataGridView)(receive, "DataGridViewMaterialReceive")
            ' The kitchen's list of incoming transfers carries the source department and the
            ' requisition number from the save.
            Assert.Equal("Store R-1", sent("TRANSFER_FROM", 0).Value & " " & sent("RequisitionNo", 0).Value)
            Part(Of TextBox)(receive, "TextBoxChallanNo").Text = sent("CHALLAN_NUMBER", 0).Value
            Part(Of Button)(receive, "ButtonPrintBill").PerformClick()
            ' Single() fails if no viewer or more than one is open, which is why leftover windows
            ' were closed first.
            Dim viewer As Report = Application.OpenForms.OfType(Of Report)().Single()
            viewer.Close()
            Dim challan As DataTable = DirectCast(Part(Of Object)(viewer, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables.Single()
            ' The count of 3 on the receive grid was never saved, so the printed challan shows the
            ' 2 units sent.
            Assert.Equal("Kitchen Green Tea 2", challan.Rows(0)("TRANSFER_TO") & " " & challan.Rows(0)("ProductName") & " " & challan.Rows(0)("QUANTITY"))
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub AfterAChallanIsPrintedTheNextItemIsStillFoundByItsCode()
        TestDatabase.Fresh()
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND) values ('P001', 'Green Tea', 50, 30, 0, 1, 6)")
        ' A saved challan is inserted directly so printing has something to read without a save on
        ' the form.
        TestDatabase.Scalar("insert into STOCK_OUT_PRODUCT_TRANSFER_MASTER (CHALLAN_NUMBER, TRANSFER_TO, TRANSFER_FROM, TRANSFER_DATE, ENTRY_BY) values ('20261200001', 'Kitchen', 'Store', '2026-12-01 10:00:00', 'admin'); insert into STOCK_OUT_PRODUCT_TRANSFER (CHALLAN_NUMBER, PRODUCT_CODE, QUANTITY, PRICE, UNIT_COST) values ('20261200001', 'P001', 2, 50, 30)")
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductTransferDepartment
            form.Show()
            Application.DoEvents()
            Part(Of TextBox)(form, "TextBoxChallanNo").Text = "20261200001"
            Part(Of Button)(form, "ButtonPrintBill").PerformClick()
            ' Single() also checks that the print opened exactly one viewer.
            Application.OpenForms.OfType(Of Report)().Single().Close()
            Part(Of CheckBox)(form, "CheckBoxRequisitionNo").Checked = False
            Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            grid.Rows.Add()
            ' After the print, entering the code must still fill the product name on the same
            ' form.
            grid("ProductCodeSearch", 0).Value = "P001"
            Assert.Equal("Green Tea", grid("dgvProductName", 0).Value)
            ' No message box appears, either while printing or during the lookup.
            Assert.Empty(prompts.Messages)
        End Using
    End Sub
End Class
