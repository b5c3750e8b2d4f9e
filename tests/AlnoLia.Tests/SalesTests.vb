Imports System.Reflection

''' <summary>The POS sale (SalesLotWise): pick an item from stock, take the cash, save.</summary>
Public Class SalesTests
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ACashierSellsThreeUnitsFromStock()
        TestDatabase.Fresh()
        ' One active product: price 50, unit cost 30, no VAT, and 10 units in hand, matching the
        ' ten receive rows added next.
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL) values ('P001', 'Green Tea', 50, 30, 0, 1, 10, 2, 1)")
        ' Ten receive rows, one per unit. For i from 1 to 5 the date string becomes '2026-01-01',
        ' and for i from 6 to 10 it becomes '2026-01-02', so the stock holds two dated lots of
        ' five.
        For i As Integer = 1 To 10
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('P001', '1', 30, '2026-01-0" & If(i > 5, 2, 1) & "', '2028-01-01')")
        Next
        ' The two resources are disposed in reverse order, so the form goes before prompts;
        ' prompts.Messages stays readable inside the block, where it is checked.
        Using prompts As New Prompts(DialogResult.Yes), form As New SalesLotWise
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = "admin"
            Part(Of TextBox)(form, "txtPassword").Text = "admin"
            Part(Of Button)(form, "ButtonLogin").PerformClick()
            ' The login button's caption turning to "Logout" confirms the admin login went through
            ' before any sale is entered.
            Assert.Equal("Logout", Part(Of Button)(form, "ButtonLogin").Text)
            Part(Of Button)(form, "ButtonRefreshSaleList").PerformClick()
            ' The search text filters the product list, and "green" leaves Green Tea on row 0 of
            ' DataGridView2.
            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "green"
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            list.CurrentCell = list("PRODUCT_NAME", 0)
            ' The double click is raised by calling the private handler directly, passing the
            ' current cell's column and row 0.
            form.GetType().GetMethod("DataGridView2_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(list.CurrentCell.ColumnIndex, 0)})
            Dim sale As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            ' EndEdit commits any pending cell edit before the quantity is overwritten.
            sale.EndEdit()
            sale("QTY", 0).Value = 3
            Part(Of TextBox)(form, "TextBoxCashAmount").Text = "200"
            ' Change is cash less total: 200 - 3 × 50 = 50, shown with two decimals.
            Assert.Equal("50.00", Part(Of TextBox)(form, "TextBoxChange").Text)
            Part(Of Button)(form, "btnSave").PerformClick()
            ' DoEvents runs the window messages queued by the save before the prompts and the
            ' database are read.
            Application.DoEvents()
            Assert.Equal("Do you want to save?", prompts.Messages.First())
        End Using
        ' These reads come after End Using, so only what the save wrote to the database is
        ' checked.
        Assert.Equal(150.0, CDbl(TestDatabase.Scalar("select SALE_AMOUNT from SALES where INVOICE_NUMBER = 1")))
        Assert.Equal(200.0, CDbl(TestDatabase.Scalar("select CASH_AMOUNT from SALES where INVOICE_NUMBER = 1")))
        Assert.Equal("admin", TestDatabase.Scalar("select ENTRY_BY from SALES where INVOICE_NUMBER = 1"))
        ' The item row stores the unit price 50, not the line total 150, together with the unit
        ' cost 30.
        Assert.Equal("P001 3 50 30", TestDatabase.Scalar("select ITEM_CODE || ' ' || QTY || ' ' || AMT || ' ' || CostAmount from SALES_ITEMS where INVOICE_NUMBER = 1"))
        Assert.Equal(7L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        ' Only two of the five 2026-01-01 rows remain, so all three units were taken from the
        ' earliest dated lot.
        Assert.Equal(2L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Receive_Date = '2026-01-01'"))
    End Sub

    ''' <summary>
    ''' Stocks one product: price and VAT as given, unit cost 30, units as both stock in hand and
    ''' beginning stock, reorder level 2, red level 1, and the hot flag as given with a hot quantity
    ''' of 2. It then adds one receive row per unit, all dated 2026-01-01.
    ''' </summary>
    Private Shared Sub Stock(ByVal code As String, ByVal name As String, ByVal price As Integer, ByVal vat As Integer, ByVal units As Integer, ByVal hot As Integer)
        TestDatabase.Scalar("insert into PRODUCT (PRODUCT_CODE, PRODUCT_NAME, PRODUCT_NAME_DISPLAY, PRODUCT_SALES_PRICE, PRODUCT_UNIT_COST, PRODUCT_VAT, PRODUCT_ACTIVE, PRODUCT_STOCK_IN_HAND, PRODUCT_BEGINING_STOCK, PRODUCT_REORDER_LEVEL, PRODICT_RED_LEVEL, IsHotItem, HotItemQuantity) values ('" & code & "', '" & name & "', '" & name & "', " & price & ", 30, " & vat & ", 1, " & units & ", " & units & ", 2, 1, " & hot & ", 2)")
        For i As Integer = 1 To units
            TestDatabase.Scalar("insert into STOCK_IN_PRODUCT_RECEIVE_REMAIN (Product_Code, BATCH, Price, Receive_Date, ExpireDate) values ('" & code & "', '1', 30, '2026-01-01', '2028-01-01')")
        Next
    End Sub

    ''' <summary>
    ''' Closes the first open Report form and returns the single table of the report document its
    ''' viewer shows. Closing it first lets the next call's First() reach the next report, so two
    ''' calls read two reports in OpenForms order. First throws if no report is open, and Single
    ''' throws unless the document has exactly one table.
    ''' </summary>
    Private Shared Function Shown() As DataTable
        Dim viewer As Report = Application.OpenForms.OfType(Of Report)().First()
        viewer.Close()
        Return DirectCast(Part(Of Object)(viewer, "CrystalReportViewer1").ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).Tables.Single()
    End Function

    <Fact>
    Public Sub ACustomerBuysASearchedItemAndAHotItemWithInvoiceAndChallan()
        TestDatabase.Fresh()
        ' Report forms left open by an earlier test are closed, so Shown sees only the reports
        ' this sale opens.
        Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
        ' P001 costs 100 with VAT 5 and is not a hot item; P002 costs 50 with VAT 0 and is hot,
        ' with the hot quantity of 2 set by Stock.
        Stock("P001", "Green Tea", 100, 5, 5, 0)
        Stock("P002", "Milk Powder", 50, 0, 5, 1)
        ' The only customer, code 101; the sale is later checked to be saved with CustomerId 101
        ' after index 1 of the customer list is picked.
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_ADDRESS_1, CUSTOMER_ADDRESS_2, CUSTOMER_ADDRESS_CITY) values ('101', 'Rahim Traders', 'Lake Road', '', 'Dhaka')")
        Using prompts As New Prompts(DialogResult.Yes), form As New SalesLotWise
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = "admin"
            Part(Of TextBox)(form, "txtPassword").Text = "admin"
            Part(Of Button)(form, "ButtonLogin").PerformClick()
            Part(Of Button)(form, "ButtonRefreshSaleList").PerformClick()
            Part(Of ComboBox)(form, "ComboBoxCustomer").SelectedIndex = 1
            ' A product picked through the search keeps its VAT.
            Part(Of TextBox)(form, "TextBoxSearchValue").Text = "green"
            Dim list As DataGridView = Part(Of DataGridView)(form, "DataGridView2")
            list.CurrentCell = list("PRODUCT_NAME", 0)
            form.GetType().GetMethod("DataGridView2_CellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {list, New DataGridViewCellEventArgs(list.CurrentCell.ColumnIndex, 0)})
            ' The hot item's button adds its preset quantity.
            Part(Of Button)(form, "ButtonInventoryHotItems").PerformClick()
            ' Single throws unless exactly one hot item form is open, which proves the button
            ' opened it.
            Dim hot As InventoryHotItems = Application.OpenForms.OfType(Of InventoryHotItems)().Single()
            ' Each hot item button carries its product code in Tag, so the P002 button is found by
            ' that code.
            Part(Of Panel)(hot, "PanelTools").Controls.OfType(Of Button)().Single(Function(b) CStr(b.Tag) = "P002").PerformClick()
            Dim sale As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
            sale.EndEdit()
            ' Only real rows are read, skipping the grid's blank new row: Green Tea at 1 unit with
            ' VAT 5, then Milk Powder at its preset 2 units with VAT 0.
            Assert.Equal("P001 1 5 P002 2 0", String.Join(" ", sale.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("ITEM_CODE").Value & " " & r.Cells("QTY").Value & " " & r.Cells("VAT").Value)))
            Part(Of CheckBox)(form, "CheckBoxPrintChallan").Checked = True
            Part(Of TextBox)(form, "TextBoxChallanNumber").Text = "CH-9"
            Part(Of TextBox)(form, "TextBoxCashAmount").Text = "300"
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
            ' A single prompt means the challan and invoice were printed without asking anything
            ' further.
            Assert.Equal({"Do you want to save?"}, prompts.Messages.ToArray())
            ' The challan's report is first among the open forms, so it is read first; swapping
            ' these two reads would swap the tables.
            Dim challan As DataTable = Shown()
            Dim invoice As DataTable = Shown()
            ' Each invoice row carries the picked customer's name, the item, its quantity and its
            ' unit price.
            Assert.Equal("Rahim Traders Green Tea 1 100, Rahim Traders Milk Powder 2 50", String.Join(", ", invoice.Rows.Cast(Of DataRow).Select(Function(r) r("CustomerName") & " " & r("ITEM_NAME") & " " & r("QTY") & " " & r("AMT"))))
            Assert.Equal("CH-9 Green Tea, CH-9 Milk Powder", String.Join(", ", challan.Rows.Cast(Of DataRow).Select(Function(r) r("BILL_NUMBER") & " " & r("ITEM_NAME"))))
        End Using
        ' 205 is 1 × 100 + 2 × 50 = 200 of goods plus the 5 of VAT on the green tea; the challan
        ' number is stored as the bill number.
        Assert.Equal("101 CH-9 205", TestDatabase.Scalar("select CustomerId || ' ' || BILL_NUMBER || ' ' || SALE_AMOUNT from SALES"))
        Assert.Equal(5.0, CDbl(TestDatabase.Scalar("select VAT from SALES_ITEMS where ITEM_CODE = 'P001'")))
        ' Each product's stock fell by what was sold: 5 - 1 = 4 and 5 - 2 = 3.
        Assert.Equal("4 3", TestDatabase.Scalar("select group_concat(PRODUCT_STOCK_IN_HAND, ' ') from PRODUCT"))
    End Sub

    <Fact>
    Public Sub ANewCustomerBuysTwoUnitsAtTheirTierPrice()
        TestDatabase.Fresh()
        Stock("P001", "Green Tea", 100, 0, 5, 0)
        ' A price tier on the product: a quantity of 2 sells at 90 each instead of the list price
        ' of 100.
        TestDatabase.Scalar("update PRODUCT set ProductQuantity1 = 2, ProductPrice1 = 90")
        ' An existing customer with code 101, so the customer created below is expected to get
        ' 102.
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME) values ('101', 'Rahim Traders')")
        Using prompts As New Prompts(DialogResult.Yes), form As New SalesLotWise
            form.Show()
            Part(Of TextBox)(form, "txtUserName").Text = "admin"
            Part(Of TextBox)(form, "txtPassword").Text = "admin"
            Part(Of Button)(form, "ButtonLogin").PerformClick()
            Part(Of Button)(form, "ButtonRefreshSaleList").PerformClick()
            Part(Of TextBox)(form, "TextBoxCustomerName").Text = "Karim Stores"
            ' Saving the typed name creates the new customer this sale is booked to.
            Part(Of Button)(form, "ButtonSaveNewCustomer").PerformClick()
            ' The discount label clicked to percent mode; 10% and the cash are entered before the items.
            Part(Of Label)(form, "LabelDiscount").Text = "(-) Discount"
            form.GetType().GetMethod("LabelDiscount_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, Nothing})
            Part(Of TextBox)(form, "TextBoxDiscountPercent").Text = "10"
            Part(Of TextBox)(form, "TextBoxCashAmount").Text = "200"
            ' The same code scanned twice: its row goes to 2 units, one tier of 2 at 90 each.
            form.AddProductInList("P001")
            form.AddProductInList("P001")
            Part(Of Button)(form, "btnSave").PerformClick()
            Application.DoEvents()
        End Using
        ' Two units at the tier price give 2 × 90 = 180; 10% of that is 18, and the sale is 180 -
        ' 18 = 162, booked to the new customer 102.
        Assert.Equal("102 Karim Stores 18 162", TestDatabase.Scalar("select CustomerId || ' ' || CustomerName || ' ' || DISCOUNT_AMOUNT || ' ' || SALE_AMOUNT from SALES"))
    End Sub

    <Fact>
    Public Sub ASaleIsEditedDownToOneUnitAndThenVoided()
        TestDatabase.Fresh()
        ' Three units are in stock and in the receive rows, while beginning stock is set to 5
        ' next, so the 2 units of the sale inserted below are already out of stock.
        Stock("P001", "Green Tea", 100, 0, 3, 0)
        TestDatabase.Scalar("update PRODUCT set PRODUCT_BEGINING_STOCK = 5")
        ' The sale time is today at 09:30, in the same text form as the other date columns.
        Dim sold As String = Now.ToString("yyyy-MM-dd") & " 09:30:00"
        ' Invoice 1 sold 2 units of P001 at 100; its item row is inserted two lines below.
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALES_PERSON, VAT, SERVICE_CHARGE, DISCOUNT_AMOUNT, CustomerDiscountAmount, TOTAL_AMOUNT, AMOUNT_GIVEN, RETURN_AMOUNT, ENTRY_BY, SALES_STATUS, SALE_AMOUNT, VAT_AMOUNT, SERVICE_CHARGE_AMOUNT, CASH_AMOUNT, BANK_CARD_AMOUNT, CHECK_AMOUNT, CardAmountDetails, CheckAmountDetails, CustomerId, CustomerName, CustomerAddress, SalesNote) values (1, '" & sold & "', '', 0, 0, 0, 0, 200, 200, 0, 'admin', 'A', 200, 0, 0, 200, 0, 0, '', '', '1100001', '', '', '')")
        ' Invoice 2 has only a number, a date and a status; it is the other sale clicked near the
        ' end.
        TestDatabase.Scalar("insert into SALES (INVOICE_NUMBER, SALES_DATE, SALES_STATUS) values (2, '" & sold & "', 'A')")
        TestDatabase.Scalar("insert into SALES_ITEMS (INVOICE_NUMBER, SALES_DATE, ITEM_CODE, QTY, AMT, CostAmount, ReceiveDate, ExpireDate, VAT, BATCH) values (1, '" & sold & "', 'P001', 2, 100, 30, '2026-01-01 00:00:00', '2028-01-01 00:00:00', 0, '1')")
        Using prompts As New Prompts(DialogResult.Yes), list As New SalesEdit
            list.Show()
            Dim sales As DataGridView = Part(Of DataGridView)(list, "DataGridView1")
            sales.CurrentCell = sales("INVOICE_NUMBER", 0)
            ' The handler is called with Nothing as its event args, after the current cell has
            ' picked invoice 1.
            list.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, {sales, Nothing})
            Part(Of Button)(list, "ButtonEditSale").PerformClick()
            ' The edit form opened by ButtonEditSale must be the only SalesLotWise open, and the
            ' Using closes it after its save.
            Using edit As SalesLotWise = Application.OpenForms.OfType(Of SalesLotWise)().Single()
                Dim items As DataGridView = Part(Of DataGridView)(edit, "DataGridView1")
                items("QTY", 0).Value = 1
                Part(Of TextBox)(edit, "TextBoxCashAmount").Text = "100"
                Part(Of Button)(edit, "btnSave").PerformClick()
                Application.DoEvents()
            End Using
            ' The save opens report forms, which are closed before the checks and the void.
            Application.OpenForms.OfType(Of Report)().ToList().ForEach(Sub(f) f.Close())
            Assert.Equal("1 100 0", TestDatabase.Scalar("select QTY || ' ' || AMT || ' ' || VAT from SALES_ITEMS"))
            ' Editing from 2 units down to 1 returned one unit: stock goes from 3 to 4, and the
            ' receive rows go from 3 to 4.
            Assert.Equal(4L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
            Assert.Equal(4L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN"))
            ' The void takes the sale out of the stock records: the unit goes back.
            Part(Of Button)(list, "ButtonVoid").PerformClick()
            Application.DoEvents()
            ' The first message is the edit's save; the void's question and its "Record saved
            ' properly." follow.
            Assert.Equal({"Do you want to save?", "Do you want to void? Once you void can not unvoid?", "Record saved properly."}, prompts.Messages.ToArray())
            ' The voided sale picked again, then a cell of the other sale clicked: Void does not void it twice.
            list.GetType().GetMethod("DataGridView1_RowHeaderMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, {sales, Nothing})
            list.GetType().GetMethod("DataGridView1_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, {sales, New DataGridViewCellEventArgs(0, 1)})
            ' A second Void, after picking the voided sale and then clicking invoice 2, must not
            ' hand the unit back again.
            Part(Of Button)(list, "ButtonVoid").PerformClick()
        End Using
        Assert.Equal("V", TestDatabase.Scalar("select SALES_STATUS from SALES"))
        ' Stock and receive rows stand at 4 + 1 = 5, so the void returned the unit once; a second
        ' return would make them 6.
        Assert.Equal(5L, TestDatabase.Scalar("select PRODUCT_STOCK_IN_HAND from PRODUCT"))
        Assert.Equal(5L, TestDatabase.Scalar("select count(*) from STOCK_IN_PRODUCT_RECEIVE_REMAIN"))
    End Sub
End Class
