Imports System.Reflection

''' <summary>SCM: the sales order and the sales contract made from it.</summary>
Public Class ScmSalesTests
    ''' <summary>
    ''' Reads the named instance property, public or not, and casts it to T. A wrong name makes
    ''' GetProperty return Nothing, so GetValue throws before the cast. A control of another type
    ''' makes DirectCast throw InvalidCastException.
    ''' </summary>
    Private Shared Function Part(Of T)(ByVal form As Object, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(form), T)
    End Function

    <Fact>
    Public Sub ASalesOrderIsSavedUpdatedPrintedAndContracted()
        ' Starts from a fresh database and seeds one customer, one bank account and one style
        ' priced at 12.5, so the order and the contract below have master data to look up.
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into Customer (CUSTOMER_CODE, CUSTOMER_NAME, CUSTOMER_ADDRESS_1, CUSTOMER_TELEPHONE, CustomerActive) values ('C1', 'Nordic Wear', 'Oslo', '4711', 1)")
        TestDatabase.Scalar("insert into BankAccounts (AccountNumber, BankName, Active, Branch, Address, SwiftCode) values ('ACC-9', 'Trade Bank', 1, 'Main', 'Dhaka', 'TRBKBD')")
        TestDatabase.Scalar("insert into scm_Styles (StyleNo, ProductName, Unit, MRP, StyleActive) values ('ST-7', 'Jeans', 'PCS', 12.5, 1)")
        Dim order As String
        ' This month's first order was deleted; the second is kept.
        Dim month As String = Date.Now.ToString("yyMM")
        TestDatabase.Scalar("insert into scm_SalesOrder (SalesOrderNumber, EntryOn) values ('" & month & "00002', datetime('now','localtime'))")
        Using prompts As New Prompts(DialogResult.Yes)
            Using form As New scm_SalesOrder
                ' Show raises Load, and DoEvents handles the pending messages, so the combo lists
                ' are filled before the test picks from them.
                form.Show()
                Application.DoEvents()
                ' A customer with no mail, contact or terms on file still fills the buyer.
                Dim customer As ComboBox = Part(Of ComboBox)(form, "ComboBoxCustomer")
                customer.SelectedIndex = customer.FindStringExact("Nordic Wear")
                Assert.Equal("Nordic Wear", Part(Of TextBox)(form, "TextBoxSalesOrderTo").Text)
                ' The buyer text is set again after the assert so that the save gets a known value
                ' whatever the selection filled in.
                Part(Of TextBox)(form, "TextBoxSalesOrderTo").Text = "Nordic Wear"
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                grid.Rows.Add()
                Part(Of ComboBox)(form, "ComboBoxStyleNo").Text = "ST-7"
                ' Setting Text does not move focus, so the LostFocus handler is invoked directly.
                ' It is what fills the style's row.
                form.GetType().GetMethod("ComboBoxStyleNo_LostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
                grid("Qty", 0).Value = "200"
                grid("BuyerProposedDeliveryDate", 0).Value = Date.Today.AddMonths(2)
                grid("FactoryProposedDeliveryDate", 0).Value = Date.Today.AddMonths(1)
                ' The total is quantity times the style's price: 200 × 12.5 = 2500.
                Assert.Equal("2500", CStr(grid("Total", 0).Value))
                ' Clicking Save through ScmReceiveTests.Printed gives the rows handed to the
                ' report. The next lines read the order number the save produced.
                Dim printed As DataTable = ScmReceiveTests.Printed("Report", Part(Of Button)(form, "ButtonSave"))
                order = Part(Of TextBox)(form, "TextBoxSalesOrderNumber").Text
                Assert.Equal(month & "00003", order)
                Assert.Equal("Nordic Wear ST-7 Jeans 200 2500", printed.Rows.Cast(Of DataRow).Select(Function(r) r("SalesOrderTo") & " " & r("StyleNo") & " " & r("ProductName") & " " & r("OrderQuantity") & " " & r("Total")).Single())
                ' Raising the quantity to 240 and clicking Update must rewrite the stored line:
                ' 240 × 12.5 = 3000, as checked after the form closes.
                grid("Qty", 0).Value = "240"
                Part(Of Button)(form, "ButtonUpdate").PerformClick()
            End Using
            Assert.Equal("240 3000", TestDatabase.Scalar("select OrderQuantity || ' ' || Total from scm_SalesOrderItems where SalesOrderNumber = '" & order & "'"))
            ' The contract form is made by its type name from the assembly that holds scm_Items,
            ' and it is used only through the Form type and Part.
            Using form As Form = DirectCast(Activator.CreateInstance(GetType(scm_Items).Assembly.GetType("AlnoLia.scm_SalesContract")), Form)
                form.Show()
                Application.DoEvents()
                ' Typing the order number is enough to fill buyer, quantity and price. The price
                ' box is expected to show the order total of 3000, not the unit price.
                Part(Of TextBox)(form, "TextBoxSalesOrderNumber").Text = order
                Assert.Equal("Nordic Wear 240 3000", Part(Of TextBox)(form, "TextBoxBuyerName").Text & " " & Part(Of TextBox)(form, "TextBoxQuantity").Text & " " & Part(Of TextBox)(form, "TextBoxPrice").Text)
                Dim bank As ComboBox = Part(Of ComboBox)(form, "ComboBoxBankName")
                ' Choosing the bank and then its account must bring in the seeded SWIFT code.
                bank.SelectedIndex = bank.FindStringExact("Trade Bank")
                Dim account As ComboBox = Part(Of ComboBox)(form, "ComboBoxBankACNo")
                account.SelectedIndex = account.FindStringExact("ACC-9")
                Assert.Equal("TRBKBD", Part(Of TextBox)(form, "TextBoxBankSwiftCode").Text)
                Part(Of ComboBox)(form, "ComboBoxContractStatus").Text = "Pending"
                Part(Of Button)(form, "ButtonSave").PerformClick()
                ' The contract number is read after the first save, so it is the number the form
                ' generated. It is reused for the print check and the reload.
                Dim contract As String = Part(Of TextBox)(form, "TextBoxContractNo").Text
                ' A saved contract is changed by Update only.
                Part(Of Button)(form, "ButtonSave").PerformClick()
                Assert.Equal("Contract already saved. Use Update.", prompts.Messages.Last())
                ' Only the status changes before Update. The print preview must then show Approved
                ' for the single contract line.
                Part(Of ComboBox)(form, "ComboBoxContractStatus").Text = "Approved"
                Part(Of Button)(form, "ButtonUpdate").PerformClick()
                Assert.Equal("Record updated properly.", prompts.Messages.Last())
                Dim printed As DataTable = ScmReceiveTests.Printed("Report", Part(Of Button)(form, "ButtonPrintPreview"))
                Assert.Equal(contract & " Approved ST-7 240", printed.Rows.Cast(Of DataRow).Select(Function(r) r("ContractNo") & " " & r("ContractStatus") & " " & r("StyleNo") & " " & r("OrderQuantity")).Single())
                ' A cleared form shows the saved contract again from its number.
                Part(Of Button)(form, "ButtonClear").PerformClick()
                ' Entering the contract number into the cleared form reloads status, bank SWIFT
                ' code and the grid quantity from the database.
                Part(Of TextBox)(form, "TextBoxContractNo").Text = contract
                Assert.Equal("Approved TRBKBD 240", Part(Of ComboBox)(form, "ComboBoxContractStatus").Text & " " & Part(Of TextBox)(form, "TextBoxBankSwiftCode").Text & " " & Part(Of DataGridView)(form, "DataGridView1")("Qty", 0).Value)
            End Using
            ' A line of another style with no buyer date is checked and saved beside the first.
            ' The order, with no checker or sales person on file, is shown with its lines.
            TestDatabase.Scalar("update scm_SalesOrder set CheckedBy = null, SalesParson = null where SalesOrderNumber = '" & order & "'")
            Using form As New scm_SalesOrder
                form.Show()
                Application.DoEvents()
                Part(Of TextBox)(form, "TextBoxSalesOrderNumber").Text = order
                Dim grid As DataGridView = Part(Of DataGridView)(form, "DataGridView1")
                Assert.Equal("ST-7 240", grid("StyleNo", 0).Value & " " & grid("Qty", 0).Value)
                ' The second row is typed straight into the grid with no style lookup. Its buyer
                ' date is DBNull, and it must still be stored by Update.
                grid.Rows.Add()
                grid("dgvProductName", 1).Value = "Shirts"
                grid("StyleNo", 1).Value = "ST-8"
                grid("StockQuantity", 1).Value = "0"
                grid("Qty", 1).Value = "10"
                grid("BuyerProposedDeliveryDate", 1).Value = DBNull.Value
                Part(Of Button)(form, "ButtonUpdate").PerformClick()
            End Using
            ' The inner query orders by StyleNo before group_concat, which makes the expected
            ' string independent of insert order.
            Assert.Equal("ST-7 240, ST-8 10", TestDatabase.Scalar("select group_concat(StyleNo || ' ' || OrderQuantity, ', ') from (select StyleNo, OrderQuantity from scm_SalesOrderItems where SalesOrderNumber = '" & order & "' order by StyleNo)"))
        End Using
    End Sub

    <Fact>
    Public Sub ACommercialInvoiceBeingEnteredIsKeptWhenASearchButtonGetsFocusWithoutAPick()
        TestDatabase.Fresh()
        ' The prompts scope is built with DialogResult.OK for any message box raised during the
        ' search handlers.
        Using prompts As New Prompts(DialogResult.OK), form As New scm_CommercialInvoice
            form.Show()
            Application.DoEvents()
            Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text = "CI-9"
            Part(Of TextBox)(form, "TextBoxProductionScheduleNo").Text = "PS-1"
            Part(Of TextBox)(form, "TextBoxInvoiceNote").Text = "Fragile"
            ' An empty gSearchValue stands for a search closed without a pick. Both GotFocus
            ' handlers then run with it, and the three typed fields must come out unchanged.
            gSearchValue = ""
            For Each handler As String In {"ButtonSearch_GotFocus", "ButtonProductionScheduleNo_GotFocus"}
                form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, EventArgs.Empty})
            Next
            Assert.Equal("CI-9 PS-1 Fragile", Part(Of TextBox)(form, "TextBoxInvoiceNumber").Text & " " & Part(Of TextBox)(form, "TextBoxProductionScheduleNo").Text & " " & Part(Of TextBox)(form, "TextBoxInvoiceNote").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ACommercialInvoiceReportsItsStyleLinesInOrder()
        TestDatabase.Fresh()
        TestDatabase.Scalar("insert into scm_CommercialInvoice (InvoiceNo, BuyerName, InvoiceTotal) values ('CI-1', 'Nordic Wear', 3000)")
        ' SLNo holds text, where '10' sorts before '2'. The expected ST-7 then ST-8 order is
        ' therefore not the text order of SLNo.
        TestDatabase.Scalar("insert into scm_CommercialInvoiceItems (InvoiceNo, StyleNo, Quantity, UnitPrice, TotalPrice, SLNo) values ('CI-1', 'ST-8', 40, 12.5, 500, '10'), ('CI-1', 'ST-7', 200, 12.5, 2500, '2')")
        Dim command = Conn.CreateCommand()
        ' The procedure gets its whole parameter list in one command text. InvoiceNo names the
        ' seeded invoice.
        command.CommandText = ("Exec scm_spReports @ReportName='scmCommercialInvoice', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo='CI-1', @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''")
        Dim lines As New DataTable
        ' The shared adapter fills a new table from the shared connection's command. Each row is
        ' then reduced to buyer, style and line total.
        da.SelectCommand = command
        da.Fill(lines)
        Assert.Equal({"Nordic Wear ST-7 2500", "Nordic Wear ST-8 500"}, lines.Rows.Cast(Of DataRow).Select(Function(r) r("BuyerName") & " " & r("StyleNo") & " " & r("TotalPrice")).ToArray())
    End Sub
End Class
