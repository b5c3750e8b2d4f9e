Imports System.Reflection

''' <summary>The inventory masters and stock forms: product master and its barcode labels, stock reports.</summary>
Public Class InventoryTests
    ''' <summary>
    ''' Same reflection lookup as in the hotel tests: a property of the given name, public or not,
    ''' cast to T.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    ''' <summary>
    ''' Invokes a method by name, public or not, with the given arguments. The tests use it to raise
    ''' handlers that have no button to click, and to call protected grid members.
    ''' </summary>
    Private Shared Sub Run(ByVal form As Object, ByVal name As String, ParamArray args() As Object)
        form.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, args)
    End Sub

    ''' <summary>
    ''' A product is saved with a new group added on the fly, then reloaded into the list. Its
    ''' barcode labels are printed and checked pixel by pixel, and a product stored without its
    ''' optional columns is loaded by code.
    ''' </summary>
    <Fact>
    Public Sub AProductIsSavedWithItsListsAndDiscountReloadedAndLabelled()
        TestDatabase.Fresh()
        ' A Report left open by an earlier test would break the Single() call when the labels are
        ' shown.
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        ' Each list table is seeded with one value under code '101'. The group added below also
        ' gets '101', as the last assertion checks.
        TestDatabase.Scalar("insert into PRODUCT_UNIT (CODE, NAME) values ('101', 'Box'); insert into PRODUCT_CATEGORY (CODE, NAME) values ('101', 'Beverage'); insert into PRODUCT_BRAND (CODE, NAME) values ('101', 'Ispahani'); insert into PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) values ('S01', 'Tea Traders', 1)")
        Using prompts As New Prompts(DialogResult.Yes), form As New Product
            form.Show()
            Part(Of TextBox)(form, "txtProductCode").Text = "P100"
            Part(Of TextBox)(form, "TextBoxProductName").Text = "Black Tea"
            Part(Of TextBox)(form, "TextBoxProductNameDisplay").Text = "Black Tea 200g"
            Part(Of ComboBox)(form, "cboSalesUnit").Text = "Box"
            Part(Of ComboBox)(form, "cboCategory").Text = "Beverage"
            Part(Of ComboBox)(form, "ComboBoxBrand").Text = "Ispahani"
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Tea Traders"
            ' A brand the list lacks is added to it when the box is left.
            Part(Of ComboBox)(form, "ComboBoxGroup").Text = "Tea"
            ' Leaving the group box asks whether to save the new value; that is the first prompt
            ' in the list below.
            Run(form, "ComboBoxGroup_LostFocus", Part(Of ComboBox)(form, "ComboBoxGroup"), EventArgs.Empty)
            Part(Of TextBox)(form, "TextBoxUnitCost").Text = "80"
            Part(Of TextBox)(form, "TextBoxVAT").Text = "0"
            Part(Of TextBox)(form, "TextBoxReorderLevel").Text = "5"
            Part(Of TextBox)(form, "TextBoxMealSaving").Text = "0"
            Run(form, "LabelSalesPrice_Click", form, EventArgs.Empty)
            Part(Of TextBox)(form, "TextBoxSalesPrice").Text = "90"
            Run(form, "LabelDiscount_Click", form, EventArgs.Empty)
            Part(Of TextBox)(form, "TextBoxDiscountPercent").Text = "10"
            Assert.Equal("10.00", Part(Of TextBox)(form, "TextBoxDiscountAmount").Text)
            Part(Of DateTimePicker)(form, "DateTimePickerExpiryDate").Value = New Date(2028, 6, 30)
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' The save itself only confirms. The question came from the group box earlier.
            Assert.Equal({"New list value, Do you want to save this?", "Record saved properly."}, prompts.Messages.ToArray())
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' After the save the grid reloads from the table, showing the new group next to the
            ' brand.
            Assert.Equal("Black Tea Tea Ispahani", list("PRODUCT_NAME", 0).Value & " " & list("PRODUCT_GROUP", 0).Value & " " & list("PRODUCT_BRAND", 0).Value)
            Assert.Equal("Tea Traders", Part(Of ComboBox)(form, "ComboBoxSupplier").Text)
            Assert.Equal(New Date(2028, 6, 30), Part(Of DateTimePicker)(form, "DateTimePickerExpiryDate").Value.Date)

            ' Three labels of the product go to the barcode report.
            list("PrintQty", 0).Value = 3
            ' The logo box is ticked below, so an image must be present for the strip to draw it.
            Part(Of PictureBox)(form, "PictureBoxLogo").Image = New Bitmap(20, 10)
            For Each box In {"ComboBoxFontSize", "ComboBoxWeidth", "ComboBoxColumns", "ComboBoxX", "ComboBoxY", "ComboBoxLogoHeight"}
                ' Each box gets its value from the map by its own name; ComboBoxWeidth is the
                ' control's actual name.
                Part(Of ComboBox)(form, box).Text = New Dictionary(Of String, String) From {{"ComboBoxFontSize", "10"}, {"ComboBoxWeidth", "120"}, {"ComboBoxColumns", "2"}, {"ComboBoxX", "5"}, {"ComboBoxY", "2"}, {"ComboBoxLogoHeight", "10"}}(box)
            Next
            For Each box In {"CheckBoxName", "CheckBoxGroup", "CheckBoxBrand", "CheckBoxExpireDate", "CheckBoxCode", "CheckBoxPrice", "CheckBoxLogo"}
                Part(Of CheckBox)(form, box).Checked = True
            Next
            Part(Of Button)(form, "ButtonBarcodePrint").PerformClick()
            ' Single() fails if no report or more than one is open, which is why old reports were
            ' closed first.
            Dim shown As Report = Application.OpenForms.OfType(Of Report)().Single()
            Dim labels As DataTable = DirectCast(Part(Of Object)(shown, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables.Single()
            ' The viewer is closed before asserting, so a failed check does not leave it open for
            ' the next test.
            shown.Close()
            Assert.Equal(2, labels.Rows.Count)
            ' Every ticked line fits on the strip: the barcode, then the code and price below it, and a blank bottom edge.
            Using strip As New Bitmap(New IO.MemoryStream(DirectCast(labels.Rows(0)("imagebarcode"), Byte())))
                ' Each pixel row becomes a string of "1" for dark (brightness below 0.5) and "0"
                ' for light.
                Dim rows As List(Of String) = Enumerable.Range(0, strip.Height).Select(Function(y) String.Concat(Enumerable.Range(0, strip.Width).Select(Function(x) If(strip.GetPixel(x, y).GetBrightness() < 0.5, "1", "0")))).ToList()
                ' barsEnd is the last row, at 30 or below, that has more than 20 dark pixels and
                ' matches each of the 30 rows above it. Vertical bars repeat row after row.
                ' Math.Max keeps the range empty for strips shorter than 30 rows, leaving barsEnd
                ' at 0.
                Dim barsEnd As Integer = Enumerable.Range(30, Math.Max(0, rows.Count - 30)).LastOrDefault(Function(y) rows(y).Count(Function(c) c = "1"c) > 20 AndAlso Enumerable.Range(y - 30, 30).All(Function(k) rows(k) = rows(y)))
                ' Below the bars there must be more than ten rows holding ink, which is where the
                ' code and price lines sit. The very last row must be blank.
                Assert.True(barsEnd > 0 AndAlso rows.Skip(barsEnd + 1).Count(Function(r) r.Contains("1")) > 10 AndAlso Not rows.Last().Contains("1"), "The strip cuts off its lower lines.")
            End Using

            ' A product saved by ProductIngredience has no size, color, supplier and the like; its code still shows it.
            TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_DESCRIPTION, PRODUCT_CATEGORY, PRODUCT_SALES_UNIT, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_PROFIT, PRODUCT_SALES_PRICE, PRODUCT_ACTIVE, PRODUCT_REMARKS) values ('P050', 'Sugar', 'White sugar', 'Grocery', 'Kg', 40, 0, 10, 44, 1, '')")
            ' Typing the code alone fills the other boxes from the stored row.
            Part(Of TextBox)(form, "txtProductCode").Text = "P050"
            Assert.Equal("Sugar White sugar 40", Part(Of TextBox)(form, "TextBoxProductName").Text & " " & Part(Of TextBox)(form, "TextBoxDescription").Text & " " & Part(Of TextBox)(form, "TextBoxUnitCost").Text)
            ' Listing all products shows the first one, Black Tea, with its own cost.
            Part(Of Button)(form, "ButtonShowAllProduct").PerformClick()
            Assert.Equal("Black Tea 80", Part(Of TextBox)(form, "TextBoxProductName").Text & " " & Part(Of TextBox)(form, "TextBoxUnitCost").Text)
        End Using
        ' The saved row keeps every list value typed in, the cost and price, the discount amount
        ' and percent, and the entry user.
        Assert.Equal("Black Tea Box Beverage Ispahani Tea Traders Tea 80 90 10 10 admin", TestDatabase.Scalar("select PRODUCT_NAME || ' ' || PRODUCT_SALES_UNIT || ' ' || PRODUCT_CATEGORY || ' ' || PRODUCT_BRAND || ' ' || PRODUCT_SUPPLIER || ' ' || PRODUCT_GROUP || ' ' || PRODUCT_UNIT_COST || ' ' || PRODUCT_SALES_PRICE || ' ' || PRODUCT_DISCOUNT_AMOUNT || ' ' || PRODUCT_DISCOUNT_PERCENT || ' ' || PRODUCT_ENTRY_BY from PRODUCT where PRODUCT_CODE = 'P100'"))
        Assert.Equal("Tea", TestDatabase.Scalar("select NAME from PRODUCT_GROUP where CODE = '101'"))
    End Sub

    ''' <summary>
    ''' A supplier return of two units is followed by a wastage write-down of one. Both the stock
    ''' column and the per-unit remain rows must drop each time.
    ''' </summary>
    <Fact>
    Public Sub ReturnsToTheSupplierAndWastageEachLowerTheStock()
        TestDatabase.Fresh()
        ' Stock in hand starts at 6, matching the six remain rows inserted below; each remain row
        ' stands for one unit of batch 1.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND) values ('P001', 'Green Tea', 50, 30, 0, 1, 6); insert into PARTY (PARTY_CODE, PARTY_NAME, PARTY_ACTIVE) values ('S01', 'Tea Traders', 1)")
        TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_MASTER (CHALLAN_NUMBER, SUPPLIER, RECEIVE_DATE, NetInvoiceAmount) values ('INV-1', 'S01', '2026-12-01 10:00:00', 180); insert into STOCK_IN_PRODUCT_RECEIVE (PRODUCT_CODE, CHALLAN_NUMBER, SUPPLIER, RECEIVE_DATE, QUANTITY, PRICE, VAT, BATCH, ExpireDate, SLNO, UnitSalePrice, NetUnitCost) values ('P001', 'INV-1', 'S01', '2026-12-01 10:00:00', 6, 30, 0, '1', '2028-01-01 00:00:00', '1', 50, 30)")
        For i As Integer = 1 To 6
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-12-01 10:00:00', '2028-01-01 00:00:00')")
        Next
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductPartyReturn
            form.Show()
            Part(Of ComboBox)(form, "ComboBoxSupplierName").Text = "Tea Traders"
            ' The receive is dated 1 December, so a start of 30 November lists it.
            Part(Of DateTimePicker)(form, "DateTimePickerSaleDateFrom").Value = New Date(2026, 11, 30)
            Part(Of Button)(form, "ButtonShowReceive").PerformClick()
            Dim received As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            received.CurrentCell = received("RECEIVED_PRODUCT_NAME", 0)
            ' The handler reads the row from the current cell set above and is not given event
            ' args.
            Run(form, "DataGridView1_RowHeaderMouseDoubleClick", received, Nothing)
            Dim lines As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            lines("RETURN_QUANTITY", 0).Value = 2
            ' Two returned units at a price of 30 make 60.
            Assert.Equal("60", Part(Of TextBox)(form, "TextBoxTotalAmount").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Record saved properly."}, prompts.Messages.ToArray())
        End Using
        Assert.Equal("INV-1 Tea Traders P001 2 30 1", TestDatabase.Scalar("select CHALLAN_NUMBER || ' ' || SUPPLIER || ' ' || PRODUCT_CODE || ' ' || QUANTITY || ' ' || PRICE || ' ' || BATCH from STOCK_OUT_PRODUCT_PARTY_RETURN"))
        ' Returning 2 lowers stock from 6 to 4 and removes two remain rows, one per unit.
        Assert.Equal("4 4", TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND || ' ' || (select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN) from PRODUCT"))

        ' One of the four left is found spoilt: the lot is written down to three.
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductWastage
            form.Show()
            Part(Of ComboBox)(form, "ComboBoxSupplier").Text = "Tea Traders"
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "INV-1"
            Part(Of Button)(form, "ButtonLoadRecord").PerformClick()
            Dim lots As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' The lot shows the 4 units that the remain rows still count for batch 1.
            Assert.Equal("P001 1 4", lots("ITEM_CODE1", 0).Value & " " & lots("BatchNo", 0).Value & " " & lots("QUANTITY", 0).Value)
            ' Setting the count to 3 writes one unit off. Stock and remain rows then both drop to
            ' 3.
            lots("QUANTITY", 0).Value = 3
            Part(Of Button)(form, "ButtonAdjustRemainItem").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to adjust the remaining items?", "Record saved properly."}, prompts.Messages.ToArray())
            Assert.Equal("3", lots("QUANTITY", 0).Value.ToString())
        End Using
        Assert.Equal("3 3", TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND || ' ' || (select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN) from PRODUCT"))
    End Sub

    ''' <summary>
    ''' The same return is deleted twice through the grid's delete events, first answered No and
    ''' then Yes. Only the Yes answer removes the record, puts the two units back into stock and
    ''' recreates their remain rows.
    ''' </summary>
    <Fact>
    Public Sub AReturnToTheSupplierPickedByTheKeyboardIsDeletedOnlyWhenConfirmed()
        TestDatabase.Fresh()
        ' The return is stamped with the current time so that today's search range below finds it.
        Dim entryOn As String = Now.ToString("yyyy-MM-dd HH:mm:ss")
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_STOCK_IN_HAND) values ('P001', 'Green Tea', 4)")
        TestDatabase.Scalar("insert into STOCK_OUT_PRODUCT_PARTY_RETURN (CHALLAN_NUMBER, SUPPLIER, PRODUCT_CODE, ENTRY_ON, PRICE, QUANTITY, RETURN_DATE, ENTRY_BY, ReceiveDate, ExpireDate, CostPrice, BATCH) values ('INV-1', 'Tea Traders', 'P001', '" & entryOn & "', 30, 2, '" & Now.ToString("yyyy-MM-dd") & " 00:00:00', 'admin', '2026-12-01 10:00:00', '2028-01-01 00:00:00', 30, '1')")
        For Each answer As DialogResult In {DialogResult.No, DialogResult.Yes}
            Using prompts As New Prompts(answer), form As New StockOutProductPartyReturn
                form.Show()
                Part(Of DateTimePicker)(form, "DTPFrom").Value = Now.Date.AddDays(-1)
                Part(Of DateTimePicker)(form, "DateTimePickerTimeFrom").Value = Now.Date
                Part(Of DateTimePicker)(form, "DTPTo").Value = Now.Date
                ' 86399 seconds after midnight is 23:59:59, so the range runs from yesterday
                ' through the end of today.
                Part(Of DateTimePicker)(form, "DateTimePickerTimeTo").Value = Now.Date.AddSeconds(86399)
                Part(Of Button)(form, "ButtonShow").PerformClick()
                Dim returns As DataGridView = Part(Of DataGridView)(form, "DataGridViewMaterialReceive")
                ' The row is picked by the keyboard, not by a click on its header, and the Delete key
                ' raises what Windows raises for it (Mono's grid raises neither event).
                returns.CurrentCell = returns("QUANTITY", 0)
                ' Run calls the grid's protected OnUserDeletingRow, which raises UserDeletingRow
                ' so the form's handler can ask and cancel.
                Dim deleting As New DataGridViewRowCancelEventArgs(returns.Rows(0))
                Run(returns, "OnUserDeletingRow", deleting)
                ' Only an uncancelled delete removes the row and raises UserDeletedRow, as a real
                ' keypress does.
                If Not deleting.Cancel Then
                    returns.Rows.RemoveAt(0)
                    Run(returns, "OnUserDeletedRow", New DataGridViewRowEventArgs(deleting.Row))
                End If
                Assert.Equal(If(answer = DialogResult.No, 1, 0), returns.Rows.Count)
            End Using
            ' With No the record and stock stay at 1 and 4. With Yes the record is gone and stock
            ' is 4 + 2 = 6.
            Assert.Equal(If(answer = DialogResult.No, "1 4", "0 6"), TestDatabase.Scalar("select (select count(*) from STOCK_OUT_PRODUCT_PARTY_RETURN) || ' ' || PRODUCT_STOCK_IN_HAND from PRODUCT"))
        Next
        ' No remain rows were seeded, so these two were created by the delete, one per returned
        ' unit, with the return's batch and price.
        Assert.Equal(2L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code = 'P001' and BATCH = '1' and Price = 30"))
    End Sub

    ''' <summary>
    ''' Two credit invoices of one customer are paid under one receipt. Invoice 1 takes the 10
    ''' special discount and 90 cash, and invoice 2 takes the remaining 60 cash.
    ''' </summary>
    <Fact>
    Public Sub ACustomerPaysTwoCreditInvoicesUnderOneReceipt()
        TestDatabase.Fresh()
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        ' A negative CashBack equal to the sale marks the whole amount as credit: 100 due on
        ' invoice 1 and 80 on invoice 2.
        For Each sale In {New With {.No = 1, .Day = -3, .Amount = 100}, New With {.No = 2, .Day = -1, .Amount = 80}}
            TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALE_AMOUNT, CASH_AMOUNT, BANK_CARD_AMOUNT, CHECK_AMOUNT, CashBack, CustomerId, CustomerName, SALES_STATUS, TrackNumber) values (" & sale.No & ", '" & Now.Date.AddDays(sale.Day).ToString("yyyy-MM-dd") & " 10:00:00', " & sale.Amount & ", 0, 0, 0, -" & sale.Amount & ", '101', 'Rahim Traders', 'A', 'T-1')")
        Next
        ' Invoice 3 was overpaid (60 on 50, 10 back), so it appears only in the no-due grid.
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALE_AMOUNT, CASH_AMOUNT, CashBack, SALES_STATUS) values (3, '" & Now.Date.AddDays(-1).ToString("yyyy-MM-dd") & " 11:00:00', 50, 60, 10, 'A')")
        Using prompts As New Prompts(DialogResult.Yes), form As New Inventory_PaymentAdjustmentMultiInvoice
            form.Show()
            ' Runs pending messages so the grids filled while loading are ready.
            Application.DoEvents()
            Dim due As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            Assert.Equal("1 100, 2 80", String.Join(", ", due.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Invoice").Value & " " & r.Cells("Credit").Value)))
            Assert.Equal(1, Part(Of DataGridView)(form, "DataGridViewNoDue").Rows.Count)
            Run(form, "LabelSelectAll_Click", form, EventArgs.Empty)
            ' Selecting all joins the invoice numbers with commas and sums their credit: 100 + 80
            ' = 180.
            Assert.Equal("1,2 180", Part(Of TextBox)(form, "TextBoxInvoiceNo").Text & " " & Part(Of TextBox)(form, "TextBoxCreditAmount").Text)
            Part(Of TextBox)(form, "TextBoxSpecialDiscount").Text = "10"
            Part(Of TextBox)(form, "TextBoxPayment").Text = "150"
            ' 180 − 10 discount − 150 payment leaves a new credit of 20.
            Assert.Equal("New Credit: 20.00", Part(Of Label)(form, "LabelNewCredit").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Do you want to save?", "Amount Received"}, prompts.Messages.ToArray())
            ' Invoice 1 is cleared and invoice 2 keeps 80 − 60 = 20.
            Assert.Equal("2 20", String.Join(", ", due.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Invoice").Value & " " & r.Cells("Credit").Value)))
            ' The three adjustment lines of the receipt are listed here and printed below.
            Assert.Equal(3, Part(Of DataGridView)(form, "DataGridView2").Rows.Count)
            Part(Of Button)(form, "ButtonPrintMoneyReceipt").PerformClick()
            Dim viewer As Report = Application.OpenForms.OfType(Of Report)().Single()
            viewer.Close()
            ' The viewer is already closed, but its ReportSource can still be read.
            Dim receipt As DataTable = DirectCast(Part(Of Object)(viewer, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables.Single()
            Assert.Equal("1 Special Discount 10, 1 Cash 90, 2 Cash 60", String.Join(", ", receipt.Rows.Cast(Of DataRow).Select(Function(r) r("InvoiceNumber") & " " & r("AdjustmentType") & " " & r("PaymentAmount"))))
        End Using
        ' Every adjustment line shares receipt number 1.
        Assert.Equal("1 1 admin", TestDatabase.Scalar("select min(ReceiptNumber) || ' ' || max(ReceiptNumber) || ' ' || min(EntryBy) from PaymentAdjustment"))
    End Sub

    ''' <summary>
    ''' Returns the first table of the one open report, closing that report first. Single() throws
    ''' when none or several are open, so callers clear old reports beforehand.
    ''' </summary>
    Private Shared Function Shown() As DataTable
        Dim viewer As Report = Application.OpenForms.OfType(Of Report)().Single()
        viewer.Close()
        Return DirectCast(Part(Of Object)(viewer, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables.First()
    End Function

    ''' <summary>
    ''' One day of sales with one active sale, one sale of status V and one return is fed to the
    ''' profit grid, the all-branch daily report and the sale-return report. Each must show only
    ''' what the assertions name.
    ''' </summary>
    <Fact>
    Public Sub TheProfitDailySaleAndSaleReturnReportsShowTheDaysRecords()
        TestDatabase.Fresh()
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        Dim today As String = Now.ToString("yyyy-MM-dd")
        ' The all-branch report needs a company row and a branch row; the branch label it prints
        ' comes from COMPANY_BRANCH.
        TestDatabase.Scalar("insert into Company (COMPANY_BRANCH, COMPANY_TITLE) values ('Head Office', 'AlnoLia'); insert into Branches (BRANCH_TITLE, BRANCH_DB_NAME) values ('Main', 'AlnoLia')")
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SUPPLIER, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND) values ('P001', 'Green Tea', 'Tea Traders', 50, 30, 1, 6)")
        For Each sale In {New With {.No = 1, .Qty = 3, .Status = "A"}, New With {.No = 2, .Qty = 5, .Status = "V"}}
            ' Sale 1 sells 3 units for 150 at a cost of 90. Sale 2 sells 5 for 250 at a cost of
            ' 150. Both pay 200 cash, so CashBack is 50 and −50, and each gives a discount of 5.
            TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALE_AMOUNT, DISCOUNT_AMOUNT, VAT_AMOUNT, CASH_AMOUNT, CashBack, InventoryCost, SALES_STATUS) values (" & sale.No & ", '" & today & " 10:0" & sale.No & ":00', " & sale.Qty * 50 & ", 5, 0, 200, " & 200 - sale.Qty * 50 & ", " & sale.Qty * 30 & ", '" & sale.Status & "')")
            TestDatabase.Scalar("insert into SALES_ITEMS (INVOICE_NUMBER, SALES_DATE, ITEM_CODE, QTY, AMT, CostAmount, BATCH) values (" & sale.No & ", '" & today & " 10:0" & sale.No & ":00', 'P001', " & sale.Qty & ", 50, 30, '1')")
        Next
        ' One unit of sale 1 comes back for 50.
        TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RETURN (PRODUCT_CODE, SALE_DATE, SALE_PRICE, RETURN_DATE, ENTRY_BY, QUANTITY, SaleInvoiceNo, ReturnAmount, COST_PRICE, BATCH) values ('P001', '" & today & " 10:01:00', 50, '" & today & " 12:00:00', 'admin', 1, '1', 50, 30, '1')")
        Using prompts As New Prompts(DialogResult.Yes), profit As New InventoryProfit
            profit.Show()
            Part(Of ComboBox)(profit, "ComboBoxStatusOf").SelectedIndex = 0
            Part(Of Button)(profit, "ButtonShow").PerformClick()
            Dim grid As DataGridView = Part(Of DataGridView)(profit, "DataGridView1")
            Assert.Equal("P001 Tea Traders 3 90 150 60", String.Join(" ", {"PRODUCT_CODE", "PRODUCT_SUPPLIER", "QTY", "TotalCostPrice", "TotalSalesPrice", "Profit"}.Select(Function(c) grid(c, 0).Value.ToString())))
            ' Only sale 1 counts: quantity 3, not 8, and the discount total is 5, not 10. Net
            ' profit is 60 − 5 = 55.
            Assert.Equal("5 55", Part(Of TextBox)(profit, "TextBoxTotalDiscount").Text & " " & Part(Of TextBox)(profit, "TextBoxNetProfit").Text)
        End Using
        Using prompts As New Prompts(DialogResult.Yes), status As New InventoryStockStatus
            status.Show()
            Part(Of Button)(status, "ButtonAllBranchSale").PerformClick()
            Dim daily As DataTable = Shown()
            ' The single counted invoice shows cash of 200 − 50 back = 150 and profit 60.
            Assert.Equal("Head Office 1 150 5 150 60", String.Join(" ", {"Branch", "Invoices", "SaleAmount", "Discount", "Cash", "Profit"}.Select(Function(c) daily.Rows(0)(c).ToString())))
        End Using
        Using prompts As New Prompts(DialogResult.Yes), returns As New StockInProductReturn
            returns.Show()
            Part(Of Button)(returns, "ButtonShow").PerformClick()
            Dim list As DataGridView = Part(Of DataGridView)(returns, "DataGridViewMaterialReceive")
            ' A cell in the first listed return must be current before the report button is
            ' pressed.
            list.CurrentCell = list(1, 0)
            Part(Of Button)(returns, "ButtonSaleReturReport").PerformClick()
            Dim report As DataTable = Shown()
            Assert.Equal("P001 Green Tea 1 50 1", String.Join(" ", {"PRODUCT_CODE", "ProductName", "QUANTITY", "ReturnAmount", "SaleInvoiceNo"}.Select(Function(c) report.Rows(0)(c).ToString())))
        End Using
    End Sub

    ''' <summary>
    ''' Only open loans of the named party are offered. L-1 still has 5 − 2 = 3, L-2 is fully
    ''' adjusted, and L-3 belongs to another party. The received loan B-1 has 6.
    ''' </summary>
    <Fact>
    Public Sub TheOpenLoansOfAPartyArePickedForAdjustment()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME) values ('P001', 'Green Tea')")
        TestDatabase.Scalar("insert into STOCK_OUT_PRODUCT_LOAN (CHALLAN_NUMBER, PARTY, PRODUCT_CODE, LOAN_DATE, QUANTITY, ADJUSTED_QUANTITY) values ('L-1', 'Tea Traders', 'P001', '" & Now.AddDays(-2).ToString("yyyy-MM-dd") & " 10:00:00', 5, 2), ('L-2', 'Tea Traders', 'P001', '" & Now.AddDays(-2).ToString("yyyy-MM-dd") & " 11:00:00', 3, 3), ('L-3', 'Other Party', 'P001', '" & Now.AddDays(-2).ToString("yyyy-MM-dd") & " 12:00:00', 4, 0)")
        TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_LOAN (CHALLAN_NUMBER, PARTY, PRODUCT_CODE, LOAN_DATE, QUANTITY) values ('B-1', 'Tea Traders', 'P001', '" & Now.AddDays(-1).ToString("yyyy-MM-dd") & " 10:00:00', 6)")
        For Each kind In {New With {.Title = "Search Form - Provided Loans", .Expected = "L-1 3"}, New With {.Title = "Search Form - Received Loans", .Expected = "B-1 6"}}
            Using form As New SearchFormDateWise
                ' The form's title chooses which loan table it searches, so it is set before Show.
                form.Text = kind.Title
                Part(Of Label)(form, "LabelSupplier").Text = "Tea Traders"
                form.Show()
                Part(Of DateTimePicker)(form, "DateTimePickerDateFrom").Value = Now.Date.AddDays(-7)
                Part(Of Button)(form, "ButtonShow").PerformClick()
                Dim loans As DataGridView = Part(Of DataGridView)(form, "DataGridViewSearchItems")
                Assert.Equal(kind.Expected, String.Join(", ", loans.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CHALLAN_NUMBER").Value & " " & r.Cells("BALANCE").Value)))
                If kind.Expected.StartsWith("L") Then
                    loans("SELECT", 0).Value = True
                    loans("ADJUST_QTY", 0).Value = "1"
                    loans("ADJUST_TYPE", 0).Value = "Same product"
                    Part(Of Button)(form, "ButtonOkay").PerformClick()
                    ' The picked row comes back packed into one string: the challan, its balance
                    ' 3, the product, the adjust quantity and the adjust type, joined as the
                    ' expected value shows.
                    Assert.Equal("1|L-1-3-P001-1-Same product|", form.foundValues)
                End If
            End Using
        Next
    End Sub

    ''' <summary>
    ''' The first run saves a new product after one refusal for its missing cost. The second run's
    ''' overwrite is declined, and the third is accepted, leaving a single product with the last
    ''' cost.
    ''' </summary>
    <Fact>
    Public Sub AnExistingProductIsOverwrittenOnlyWhenConfirmedAndAProductNeedsItsCost()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into PRODUCT_UNIT (CODE, NAME) values ('101', 'Box')")
        For Each answer In {DialogResult.Yes, DialogResult.No, DialogResult.Yes}
            ' existing is read before each run, so the first run creates the product and the next
            ' two edit it.
            Dim existing As Boolean = CLng(TestDatabase.Scalar("select count(*) from PRODUCT")) > 0
            Using prompts As New Prompts(answer), form As New Product
                form.Show()
                Part(Of TextBox)(form, "txtProductCode").Text = "P100"
                If existing Then
                    Assert.Equal("Black Tea 5", Part(Of TextBox)(form, "TextBoxProductName").Text & " " & Part(Of TextBox)(form, "TextBoxReorderLevel").Text)
                Else
                    Part(Of TextBox)(form, "TextBoxProductName").Text = "Black Tea"
                    Part(Of TextBox)(form, "TextBoxMealSaving").Text = "0"
                    Part(Of TextBox)(form, "TextBoxReorderLevel").Text = "5"
                    Part(Of TextBox)(form, "TextBoxSalesPrice").Text = "90"
                    ' This first save has no unit cost yet and is refused with "Provide proper
                    ' unit cost", before VAT and cost are filled in.
                    Part(Of Button)(form, "btnSave").PerformClick()
                    Part(Of TextBox)(form, "TextBoxVAT").Text = "0"
                End If
                Part(Of TextBox)(form, "TextBoxUnitCost").Text = If(existing, If(answer = DialogResult.No, "85", "95"), "80")
                Part(Of Button)(form, "btnSave").PerformClick()
                Application.DoEvents()
                ' An edit asks to overwrite, and a new product only reports the cost problem.
                ' Either way "Record saved properly." follows only when the answer is Yes.
                Assert.Equal(If(existing, New String() {"Product code already exists, do you want to overwrite?"}, {"Provide proper unit cost"}).Concat(If(answer = DialogResult.Yes, {"Record saved properly."}, {})).ToArray(), prompts.Messages.ToArray())
            End Using
            ' The declined edit keeps 80, and the accepted one stores 95.
            Assert.Equal(If(answer = DialogResult.No, 80L, If(existing, 95L, 80L)), TestDatabase.Scalar("select PRODUCT_UNIT_COST from PRODUCT"))
        Next
        Assert.Equal(1L, TestDatabase.Scalar("select count(*) from PRODUCT"))
    End Sub

    ''' <summary>
    ''' A payment larger than the due and a return larger than the batch's remaining units are both
    ''' refused, and nothing is written.
    ''' </summary>
    <Fact>
    Public Sub APaymentAboveTheDueAndAReturnAboveTheBatchAreRefused()
        TestDatabase.Fresh()
        ' The sale has 100 − 40 = 60 due.
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALE_AMOUNT, CASH_AMOUNT, CashBack, SALES_STATUS) values (1, '" & Now.Date.AddDays(-1).ToString("yyyy-MM-dd") & " 10:00:00', 100, 40, -60, 'A')")
        Using prompts As New Prompts(DialogResult.Yes), form As New Inventory_PaymentAdjustmentMultiInvoice
            form.Show()
            Application.DoEvents()
            ' Saving before any invoice is selected gives the first message.
            Part(Of Button)(form, "btnSave").PerformClick()
            Run(form, "LabelSelectAll_Click", form, EventArgs.Empty)
            ' 70 is above the 60 due.
            Part(Of TextBox)(form, "TextBoxPayment").Text = "70"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"Please select the sales record.", "Amount is more than the due."}, prompts.Messages.ToArray())
        End Using
        Assert.Equal(0L, TestDatabase.Scalar("select count(*) from PaymentAdjustment"))

        ' Stock is 2, and only two remain rows exist for batch 1 although five were received.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_STOCK_IN_HAND) values ('P001', 'Green Tea', 2); insert into PARTY (PARTY_CODE, PARTY_NAME) values ('S01', 'Tea Traders')")
        TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE (PRODUCT_CODE, CHALLAN_NUMBER, SUPPLIER, RECEIVE_DATE, QUANTITY, PRICE, VAT, BATCH, NetUnitCost, UnitSalePrice) values ('P001', 'INV-1', 'S01', '" & Now.AddDays(-1).ToString("yyyy-MM-dd") & " 09:00:00', 5, 30, 0, '1', 30, 50)")
        For i As Integer = 1 To 2
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date) values ('P001', '1', 30, '" & Now.AddDays(-1).ToString("yyyy-MM-dd") & " 09:00:00')")
        Next
        Using prompts As New Prompts(DialogResult.Yes), form As New StockOutProductPartyReturn
            form.Show()
            Part(Of DateTimePicker)(form, "DateTimePickerSaleDateFrom").Value = Now.Date.AddDays(-2)
            Part(Of Button)(form, "ButtonShowReceive").PerformClick()
            Dim received As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            received.CurrentCell = received("RECEIVED_PRODUCT_NAME", 0)
            Run(form, "DataGridView1_RowHeaderMouseDoubleClick", received, Nothing)
            ' Asking to return 3 against 2 remaining units is refused; the message starts with the
            ' batch.
            Part(Of DataGridView)(form, "DataGridView2")("RETURN_QUANTITY", 0).Value = 3
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            Assert.Equal({"1 Batch Quantity 3 is not available."}, prompts.Messages.ToArray())
        End Using
        ' No return row is written and stock stays at 2.
        Assert.Equal("0 2", TestDatabase.Scalar("select (select count(*) from STOCK_OUT_PRODUCT_PARTY_RETURN) || ' ' || PRODUCT_STOCK_IN_HAND from PRODUCT"))
    End Sub

    ''' <summary>Closes each general search the program opens, keeping the rows it showed.</summary>
    Private Class Searches
        Implements IDisposable
        ''' <summary>
        ''' Copies of the rows each search showed, in the order the searches were closed.
        ''' </summary>
        Public ReadOnly Tables As New List(Of DataTable)
        ''' <summary>
        ''' A 50 ms WinForms timer. Its ticks come from the message loop, so they fire while a
        ''' search form runs that loop, or when the test pumps it with DoEvents.
        ''' </summary>
        Private WithEvents Ticker As New Timer With {.Interval = 50}
        Public Sub New()
            Ticker.Start()
        End Sub
        Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
            ' ToList takes a snapshot, so closing a form inside the loop does not change the
            ' collection being walked.
            For Each search As FormGeneralSearch In Application.OpenForms.OfType(Of FormGeneralSearch)().ToList()
                Dim grid As DataGridView = Part(Of DataGridView)(search, "DataGridView1")
                ' A search not yet bound is skipped and checked again on the next tick.
                If grid.DataSource Is Nothing Then Continue For
                ' The grid may be bound to a DataTable or to a DataSet table named by DataMember.
                ' The copy keeps the rows after the form closes.
                Tables.Add(If(TypeOf grid.DataSource Is DataTable, DirectCast(grid.DataSource, DataTable), DirectCast(grid.DataSource, DataSet).Tables(grid.DataMember)).Copy())
                search.Close()
            Next
        End Sub
        ''' <summary>
        ''' Stopping the timer keeps it from closing searches opened after this object is done.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Ticker.Stop()
            Ticker.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Stock, summary-invoice, item-receive and profit-summary views are fed one receive of 5 units
    ''' and one sale of 3. Search forms are captured through Searches and reports through Shown.
    ''' </summary>
    <Fact>
    Public Sub TheStockOnTimeSummaryInvoiceItemReceiveAndProfitSummariesShowTheRecords()
        TestDatabase.Fresh()
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        Dim today As String = Now.ToString("yyyy-MM-dd")
        TestDatabase.Scalar("insert into Company (COMPANY_BRANCH, COMPANY_TITLE) values ('Head Office', 'AlnoLia'); insert into Branches (BRANCH_TITLE, BRANCH_DB_NAME) values ('Main', 'AlnoLia'); insert into PARTY (PARTY_CODE, PARTY_NAME) values ('S01', 'Tea Traders')")
        ' The beginning stock is 2 and stock in hand is 4, and the stock search shows 4.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SUPPLIER, PRODUCT_BEGINING_STOCK, PRODUCT_STOCK_IN_HAND, PRODUCT_ACTIVE) values ('P001', 'Green Tea', 'Tea Traders', 2, 4, 1)")
        TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_MASTER (CHALLAN_NUMBER, SUPPLIER, RECEIVE_DATE, GRN, NetInvoiceAmount, MasterInvoiceNo) values ('INV-3', 'S01', '" & today & " 00:00:01', 'G-1', 150, 'M-1'); insert into STOCK_IN_PRODUCT_RECEIVE (PRODUCT_CODE, CHALLAN_NUMBER, SUPPLIER, RECEIVE_DATE, QUANTITY, PRICE, SLNO) values ('P001', 'INV-3', 'S01', '" & today & " 00:00:01', 5, 30, '1')")
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALE_AMOUNT, DISCOUNT_AMOUNT, SALES_STATUS) values (1, '" & today & " 00:00:02', 150, 0, 'A'); insert into SALES_ITEMS (INVOICE_NUMBER, SALES_DATE, ITEM_CODE, QTY, AMT, CostAmount) values (1, '" & today & " 00:00:02', 'P001', 3, 50, 30)")
        Using prompts As New Prompts(DialogResult.Yes), dialogs As New Searches, receive As New StockInProductReceiveMulty
            receive.Show()
            Part(Of TextBox)(receive, "TextBoxItemCodeS").Text = "P001"
            Run(receive, "ButtonStock_Click", receive, EventArgs.Empty)
            ' The supplier value is filtered out of the captured row, leaving code, name and stock
            ' in hand.
            Assert.Equal("P001 Green Tea 4", String.Join(" ", dialogs.Tables.Single().Rows(0).ItemArray.Where(Function(v) v.ToString() <> "Tea Traders")))
            Part(Of ComboBox)(receive, "ComboBoxSupplier").Text = "Tea Traders"
            Part(Of TextBox)(receive, "TextBoxMasterInvoiceNo").Text = "M-1"
            Run(receive, "ButtonSummaryInvoice_Click", receive, EventArgs.Empty)
            Dim summary As DataTable = Shown()
            ' The master invoice number finds its challan with the 5 units received.
            Assert.Equal("M-1 INV-3 5", String.Join(" ", {"MasterInvoiceNo", "CHALLAN_NUMBER", "ReceiveQuantity"}.Select(Function(c) summary.Rows(0)(c).ToString())))
        End Using
        Using prompts As New Prompts(DialogResult.Yes), status As New InventoryItemReceiveStatus
            status.Show()
            Part(Of Button)(status, "ButtonItemReceive").PerformClick()
            Dim items As DataTable = Shown()
            ' 5 units at 30 make a total price of 150.
            Assert.Equal("INV-3 Tea Traders Green Tea 5 150", String.Join(" ", {"CHALLAN_NUMBER", "SUPPLIER", "ProductName", "QUANTITY", "TotalPrice"}.Select(Function(c) items.Rows(0)(c).ToString())))
        End Using
        Using prompts As New Prompts(DialogResult.Yes), dialogs As New Searches, profit As New InventoryProfit
            profit.Show()
            Part(Of ComboBox)(profit, "ComboBoxStatusOf").SelectedIndex = 0
            Part(Of Button)(profit, "ButtonSummary").PerformClick()
            Part(Of Button)(profit, "ButtonShowSummaryAllBranch").PerformClick()
            ' Both summary buttons open searches. Pumping, waiting past one tick and pumping again
            ' lets the ticker capture the second one.
            Application.DoEvents() : Threading.Thread.Sleep(100) : Application.DoEvents()
            ' The sale of 3 units at 50 cost 3 × 30 = 90, giving a profit of 60.
            Assert.Equal("150 90 60", String.Join(" ", {"SalesPrice", "CostPrice", "Profit"}.Select(Function(c) dialogs.Tables(0).Rows(0)(c).ToString())))
            ' The third value, 66.67, equals 60 / 90 × 100 rounded to two places, on both the
            ' branch row and the total row.
            Assert.Equal("Head Office 150 66.67, Total 150 66.67", String.Join(", ", dialogs.Tables(1).Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1) & " " & r(5))))
        End Using
    End Sub

    ''' <summary>
    ''' An existing invoice is printed, then invoices are created for all customers at once. A
    ''' trigger makes one customer's insert fail, and the user sees that customer's error.
    ''' </summary>
    <Fact>
    Public Sub ACustomerInvoiceIsShownWithItsSettingLines()
        TestDatabase.Fresh()
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        TestDatabase.Scalar("insert into EmailCommunication (EmailFor, NetworkCredentialUserName, NetworkCredentialPassword, SMTPHost, MailFrom, MailSubject, MailBody, SMTPPort) values ('Inventory Customer Invoice', 'u', 'p', '127.0.0.1', 'a@example.com', 'Invoice', 'Body', 25)")
        ' Customer 101 has a Monthly and a Yearly setting line, and customer 102 has one Monthly
        ' line.
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME) values ('101', 'Rahim Traders'); insert into CustomerInvoiceSetting (InvoiceForCustomer, InvoiceType, InvoiceItem, InvoiceItemQty, InvoiceItemUnitPrice, InvoiceItemTotalPrice, InvoiceActive, InvoiceToEmail, InvoiceSubject) values ('101', 'Monthly', 'Maintenance', 1, 500, 500, 1, '', 'Bill'), ('101', 'Yearly', 'Audit', 1, 900, 900, 1, '', 'Bill'), ('102', 'Monthly', 'Audit', 1, 900, 900, 1, '', 'Bill')")
        ' The trigger aborts any invoice insert for customer 102 with its own message, so that one
        ' creation fails.
        TestDatabase.Scalar("create trigger OnHold before insert on CustomerInvoice when new.InvoiceForCustomer = '102' begin select raise(abort, 'Customer on hold'); end")
        TestDatabase.Scalar("insert into CustomerInvoice (InvoiceNumber, InvoiceDate, InvoiceForCustomer, InvoiceType, EntryBy, InvoiceSubject, InvoiceBody, InvoiceHeader) values ('CI-1', '2026-12-01 00:00:00', '101', 'Monthly', 'admin', 'Bill for <MonthName>', '', '')")
        Using prompts As New Prompts(DialogResult.Yes), form As New CustomerInvoiceSetting
            form.Show()
            Part(Of TextBox)(form, "TextBoxInvoiceNo").Text = "CI-1"
            Run(form, "ButtonPrint_Click", form, EventArgs.Empty)
            Dim invoice As DataTable = Shown()
            ' For an invoice dated 1 December 2026 the <MonthName> placeholder in the subject
            ' prints as November, 2026.
            Assert.Equal("CI-1 Rahim Traders Maintenance 500 Bill for November, 2026", String.Join(" ", {"InvoiceNumber", "CustomerName", "InvoiceItem", "InvoiceItemTotalPrice", "InvoiceSubject"}.Select(Function(c) invoice.Rows(0)(c).ToString())))
            ' Create-all in one go: the customer's two formats get two invoices, each with its own number.
            Part(Of CheckBox)(form, "CheckBoxSendMail").Checked = False
            Part(Of DateTimePicker)(form, "DateTimePickerInvoiceDate").Value = New Date(2026, 12, 1)
            ' Creation joins the date picker's day with the time picker's time, giving the
            ' 2026-12-01 14:05:09 checked last.
            Part(Of DateTimePicker)(form, "DateTimePickerInvoiceTime").Value = New Date(2026, 12, 1, 14, 5, 9)
            Part(Of Button)(form, "ButtonCreateInvoiceAll").PerformClick()
            ' The customer on hold gets none, and the user is told so with the reason.
            Assert.Matches("^Invoice Not Created\.\r\n102 Monthly: [\s\S]*Customer on hold\r\n$", prompts.Messages.Last())
        End Using
        ' Customer 101's two setting types give two new invoices with distinct numbers, dated with
        ' the combined date and time.
        Assert.Equal("2 2026-12-01 14:05:09", TestDatabase.Scalar("select count(distinct InvoiceNumber) || ' ' || max(InvoiceDate) from CustomerInvoice where InvoiceNumber <> 'CI-1'"))
    End Sub
End Class
