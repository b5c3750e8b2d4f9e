Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Class scm_SalesContract

    ''' <summary>
    ''' The form's controls, in the order of scm_SalesContract's columns after ContractNo: what a
    ''' save writes and a found contract shows again.
    ''' </summary>
    Private Function ContractFields() As Control()
        ' Matched to ContractColumns by position, and both hold 44 entries, so a control added,
        ' removed or moved here needs the same change there, or saves and loads put values in the
        ' wrong columns. ContractDate comes before ShipmentDate, so a loaded or cleared shipment
        ' date replaces the week-later date that the contract date's handler sets.
        Return {DateTimePickerContractDate, TextBoxSalesOrderNumber, ComboBoxCustomer, TextBoxBuyerName, TextBoxBuyerAddress, TextBoxBuyerPhone,
            ComboBoxSeller, TextBoxSellerName, TextBoxSellerAddress, TextBoxSellerPhone, ComboBoxNotifyParty, TextBoxNotifyParty, TextBoxNotifyPartyAddress, TextBoxNotifyPartyPhone,
            TextBoxDescriptionOfGoods, TextBoxQuantity, ComboBoxQuantityUnit, TextBoxQuantityReference, TextBoxTolerance, TextBoxPrice, ComboBoxPriceUnit, ComboBoxCurrency,
            DateTimePickerShipmentDate, DateTimePickerExpiryDate, ComboBoxPortOfLoading, ComboBoxPortOfDischarge, TextBoxShipmentNote, TextBoxInsuranceNote, TextBoxPaymentNote,
            ComboBoxBankAccountName, ComboBoxBankName, ComboBoxBankACNo, TextBoxBankBranch, TextBoxBankAddress, TextBoxBankSwiftCode,
            ComboBoxContractPerson, ComboBoxContractStatus, TextBoxContractApprovedBy, TextBoxContractNote, TextBoxContractMessage,
            TextBoxContractPreparedBy, TextBoxContractPreparedByName, TextBoxContractPreparedByDesignation, TextBoxContractPreparedByDepartment}
    End Function

    ''' <summary>
    ''' Used to build the select, insert and update text, and split on commas by ContractColumnAt
    ''' and the update, so a column name here can never hold a comma.
    ''' </summary>
    Private Const ContractColumns As String = "ContractDate, SalesOrderNumber, Customer, BuyerName, BuyerAddress, BuyerPhone, Seller, SellerName, SellerAddress, SellerPhone, NotifyParty, NotifyPartyName, NotifyPartyAddress, NotifyPartyPhone, " &
        "DescriptionOfGoods, Quantity, QuantityUnit, QuantityReference, Tolerance, Price, PriceUnit, Currency, ShipmentDate, ExpiryDate, PortOfLoading, PortOfDischarge, ShipmentNote, InsuranceNote, PaymentNote, " &
        "BankAccountName, BankName, BankACNo, BankBranch, BankAddress, BankSwiftCode, ContractPerson, ContractStatus, ContractApprovedBy, ContractNote, ContractMessage, PreparedBy, PreparedByName, PreparedByDesignation, PreparedByDepartment"

    ''' <summary>
    ''' A picker gives only its date, so a picker showing 3:45 PM saves midnight of that day. Any
    ''' other control, combos included, gives its text.
    ''' </summary>
    Private Shared Function FieldValue(ByVal Field As Control) As Object
        If TypeOf Field Is DateTimePicker Then Return DirectCast(Field, DateTimePicker).Value.Date
        Return Field.Text
    End Function

    ''' <summary>
    ''' Customers (buyer, seller, notify party), banks and the preparer, as the sales order fills them.
    ''' </summary>
    Private Sub scm_SalesContract_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The empty row lets a party be left blank, and UNION also drops duplicate names.
        da.SelectCommand = New OleDbCommand("Select '' as CUSTOMER_NAME Union select CUSTOMER_NAME from Customer Where CustomerActive=1", Conn)
        ' Cleared before the fill so that a second load doesn't add rows to the ones already held.
        If ds.Tables("ContractCustomer") IsNot Nothing Then ds.Tables("ContractCustomer").Clear()
        da.Fill(ds, "ContractCustomer")
        ' Each combo binds its own copy of the table. Three combos bound to one table would share
        ' a position through the form's binding context, so picking a buyer would also move the
        ' seller and the notify party.
        For Each Party As ComboBox In {ComboBoxCustomer, ComboBoxSeller, ComboBoxNotifyParty}
            Party.DataSource = ds.Tables("ContractCustomer").Copy()
            Party.DisplayMember = "CUSTOMER_NAME"
            Party.ValueMember = "CUSTOMER_NAME"
        Next
        da.SelectCommand = New OleDbCommand("select '' as BankName union select Distinct BankName from BankAccounts Where Active=1", Conn)
        If ds.Tables("ContractBankName") IsNot Nothing Then ds.Tables("ContractBankName").Clear()
        da.Fill(ds, "ContractBankName")
        PopulateComboV2(ComboBoxBankName, ds.Tables("ContractBankName"), "BankName", "BankName")
        ' The preparer fields come from the signed-in user, and ButtonClear leaves them as they
        ' are.
        TextBoxContractPreparedBy.Text = UserName
        TextBoxContractPreparedByName.Text = UserFullName
        TextBoxContractPreparedByDesignation.Text = UserDesignation
    End Sub

    ''' <summary>
    ''' The buyer picked brings its name, address and phone.
    ''' </summary>
    Private Sub ComboBoxCustomer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCustomer.SelectedIndexChanged
        ' CustomerRow returns Nothing for the blank entry or an unknown name, which empties the
        ' three buyer boxes. Appending "" turns a null column into empty text.
        Dim Party As DataRow = CustomerRow(ComboBoxCustomer.Text)
        TextBoxBuyerName.Text = If(Party Is Nothing, "", Party("CUSTOMER_NAME") & "")
        TextBoxBuyerAddress.Text = If(Party Is Nothing, "", Party("CUSTOMER_ADDRESS_1") & "")
        TextBoxBuyerPhone.Text = If(Party Is Nothing, "", Party("CUSTOMER_TELEPHONE") & "")
    End Sub

    Private Function CustomerRow(ByVal Name As String) As DataRow
        ' OLE DB binds ? by position, so the parameter's name is never matched. Only the first
        ' customer with that name is used.
        cmd = New OleDbCommand("Select top 1 * from Customer Where CUSTOMER_NAME=?", Conn)
        cmd.Parameters.AddWithValue("@CustomerName", Name)
        Dim Found As New DataTable
        Using adapter As New OleDbDataAdapter(cmd)
            adapter.Fill(Found)
        End Using
        Return If(Found.Rows.Count = 0, Nothing, Found.Rows(0))
    End Function

    Private Sub ComboBoxBankName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBankName.SelectedIndexChanged
        ' Only the chosen bank's active accounts are listed, after a blank entry, so picking a
        ' bank rebuilds the account list.
        cmd = New OleDbCommand("select '' as AccountNumber Union select AccountNumber from BankAccounts Where BankName=? and Active=1", Conn)
        cmd.Parameters.AddWithValue("?", ComboBoxBankName.Text)
        da.SelectCommand = cmd
        If ds.Tables("ContractAccountNumber") IsNot Nothing Then ds.Tables("ContractAccountNumber").Clear()
        da.Fill(ds, "ContractAccountNumber")
        PopulateComboV2(ComboBoxBankACNo, ds.Tables("ContractAccountNumber"), "AccountNumber", "AccountNumber")
    End Sub

    Private Sub ComboBoxBankACNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBankACNo.SelectedIndexChanged
        ' Matched on bank and account number together. When nothing matches, the exit below leaves
        ' branch, address and SWIFT code as they were.
        cmd = New OleDbCommand("select top 1 Branch, Address, SwiftCode, Details from BankAccounts Where BankName=? and AccountNumber=?", Conn)
        cmd.Parameters.AddWithValue("?", ComboBoxBankName.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxBankACNo.Text)
        da.SelectCommand = cmd
        If ds.Tables("ContractAccountDetails") IsNot Nothing Then ds.Tables("ContractAccountDetails").Clear()
        da.Fill(ds, "ContractAccountDetails")
        If ds.Tables("ContractAccountDetails").Rows.Count = 0 Then Exit Sub
        With ds.Tables("ContractAccountDetails").Rows(0)
            TextBoxBankBranch.Text = .Item("Branch") & ""
            TextBoxBankAddress.Text = .Item("Address") & ""
            TextBoxBankSwiftCode.Text = .Item("SwiftCode") & ""
        End With
    End Sub

    Private Sub ComboBoxQuantityUnit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxQuantityUnit.SelectedIndexChanged
        ' The price is given per unit of the quantity.
        ComboBoxPriceUnit.Text = ComboBoxQuantityUnit.Text
    End Sub

    Private Sub DateTimePickerContractDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerContractDate.ValueChanged
        ' As on the sales order, shipment is a week after the date.
        DateTimePickerShipmentDate.Value = DateTimePickerContractDate.Value.AddDays(7)
    End Sub

    ''' <summary>
    ''' The contract's quantity and price are its styles' pieces and amounts.
    ''' </summary>
    Private Sub SetTotals()
        ' The grid's blank new-entry row is skipped. Val reads leading digits and gives 0 for an
        ' empty cell, so quantities of 100, 250 and an empty cell give 350.
        Dim Lines = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
        TextBoxQuantity.Text = Lines.Sum(Function(r) Val(r.Cells("Qty").Value & ""))
        ' The price box holds the sum of the line totals, not a unit rate.
        TextBoxPrice.Text = Lines.Sum(Function(r) Val(r.Cells("Total").Value & ""))
    End Sub

    ''' <summary>
    ''' Also runs for each row the sales order handler adds, while that row's cells are still empty,
    ''' which is why that handler totals again once the rows are filled.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridView1.RowsAdded
        SetTotals()
    End Sub

    ''' <summary>
    ''' Also runs when the grid is cleared, recomputing the totals from the rows that remain.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        SetTotals()
    End Sub

    ''' <summary>
    ''' The sales order's buyer, shipment, bank and styles come into the contract.
    ''' </summary>
    Private Sub TextBoxSalesOrderNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSalesOrderNumber.TextChanged
        ' The inner join to items means an order without items gives no rows, so the grid is
        ' emptied and the header keeps its old values. Runs on every change to the text,
        ' keystrokes included.
        cmd = New OleDbCommand("select s.*, i.StyleNo, i.ProductName, i.InventoryDetails, i.Unit, i.StockQuantity, i.OrderQuantity, i.Rate, i.Total, i.Remarks as ItemRemarks, i.POOrderNo, i.BuyerProposedDeliveryDate, i.FactoryProposedDeliveryDate, st.StyleGroup, st.StyleSubGroup from scm_SalesOrder s join scm_SalesOrderItems i on i.SalesOrderNumber=s.SalesOrderNumber left join scm_Styles st on st.StyleNo=i.StyleNo where s.SalesOrderNumber=? order by i.SN", Conn)
        cmd.Parameters.AddWithValue("@SalesOrderNumber", TextBoxSalesOrderNumber.Text)
        da.SelectCommand = cmd
        If ds.Tables("ContractSalesOrder") IsNot Nothing Then ds.Tables("ContractSalesOrder").Clear()
        da.Fill(ds, "ContractSalesOrder")
        ' Cleared before the check below, so a number with no match leaves no styles from the
        ' previous order.
        DataGridView1.Rows.Clear()
        If ds.Tables("ContractSalesOrder").Rows.Count = 0 Then Exit Sub
        With ds.Tables("ContractSalesOrder")
            ' Setting the customer can fire its selection handler, which fills the buyer boxes
            ' from the customer table. The next lines then put the order's own buyer values over
            ' them.
            ComboBoxCustomer.Text = .Rows(0)("SalesOrderTo") & ""
            TextBoxBuyerName.Text = .Rows(0)("SalesOrderTo") & ""
            TextBoxBuyerAddress.Text = .Rows(0)("SalesOrderToAddress") & ""
            TextBoxBuyerPhone.Text = .Rows(0)("SalesOrderToContactNo") & ""
            ' IsDate skips a null date, which a picker can't hold.
            If IsDate(.Rows(0)("SalesOrderShipmentDate")) Then DateTimePickerShipmentDate.Value = .Rows(0)("SalesOrderShipmentDate")
            ' As with the customer, the bank and account combos can reload lists and details. The
            ' order's branch, address and SWIFT code are written afterwards, so they win.
            ComboBoxBankName.Text = .Rows(0)("BankName") & ""
            ComboBoxBankACNo.Text = .Rows(0)("BankACNo") & ""
            TextBoxBankBranch.Text = .Rows(0)("BankBranch") & ""
            TextBoxBankAddress.Text = .Rows(0)("BankAddress") & ""
            TextBoxBankSwiftCode.Text = .Rows(0)("BankSwiftCode") & ""
            TextBoxQuantityReference.Text = .Rows(0)("RefPO") & ""
            For Each Line As DataRow In .Rows
                Dim i As Integer = DataGridView1.Rows.Add()
                ' Rows.Add returns the new row's index, so the first line gets SN 1, the second SN
                ' 2.
                DataGridView1.Item("SN", i).Value = i + 1
                DataGridView1.Item("StyleNo", i).Value = Line("StyleNo")
                DataGridView1.Item("Qty", i).Value = Line("OrderQuantity")
                DataGridView1.Item("dgvProductName", i).Value = Line("ProductName")
                DataGridView1.Item("InventoryDetails", i).Value = Line("InventoryDetails")
                DataGridView1.Item("StockQuantity", i).Value = Line("StockQuantity")
                DataGridView1.Item("Unit", i).Value = Line("Unit")
                DataGridView1.Item("AMOUNT", i).Value = Line("Rate")
                DataGridView1.Item("Total", i).Value = Line("Total")
                DataGridView1.Item("Remarks", i).Value = Line("ItemRemarks")
                DataGridView1.Item("POOrderNo", i).Value = Line("POOrderNo")
                If IsDate(Line("BuyerProposedDeliveryDate")) Then DataGridView1.Item("BuyerProposedDeliveryDate", i).Value = Line("BuyerProposedDeliveryDate")
                If IsDate(Line("FactoryProposedDeliveryDate")) Then DataGridView1.Item("FactoryProposedDeliveryDate", i).Value = Line("FactoryProposedDeliveryDate")
                DataGridView1.Item("StyleGroup", i).Value = Line("StyleGroup")
                DataGridView1.Item("StyleSubGroup", i).Value = Line("StyleSubGroup")
            Next
        End With
        ' Totals again, now that every Qty and Total cell holds its value.
        SetTotals()
    End Sub

    ''' <summary>
    ''' A saved contract shows again, with its sales order's styles.
    ''' </summary>
    Private Sub TextBoxContractNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxContractNo.TextChanged
        ' An empty number loads nothing and leaves the form as it is.
        If TextBoxContractNo.Text = "" Then Exit Sub
        cmd = New OleDbCommand("select " & ContractColumns & " from scm_SalesContract where ContractNo=?", Conn)
        cmd.Parameters.AddWithValue("@ContractNo", TextBoxContractNo.Text)
        da.SelectCommand = cmd
        If ds.Tables("ExistingContract") IsNot Nothing Then ds.Tables("ExistingContract").Clear()
        da.Fill(ds, "ExistingContract")
        ' An unknown number also leaves the form unchanged.
        If ds.Tables("ExistingContract").Rows.Count = 0 Then Exit Sub
        Dim Contract As DataRow = ds.Tables("ExistingContract").Rows(0)
        ' The order's styles come first; the contract's own values then stand over the order's.
        TextBoxSalesOrderNumber.Text = Contract("SalesOrderNumber") & ""
        Dim Fields As Control() = ContractFields()
        For k As Integer = 0 To Fields.Length - 1
            ' Read by name. ContractColumnAt(k) names the column at the same position as control
            ' k.
            Dim Value As Object = Contract(ContractColumnAt(k))
            If TypeOf Fields(k) Is DateTimePicker Then
                ' A null stored date leaves the picker on its current value.
                If IsDate(Value) Then DirectCast(Fields(k), DateTimePicker).Value = CDate(Value)
            ElseIf Fields(k) IsNot TextBoxSalesOrderNumber Then
                Fields(k).Text = Value & ""
            End If
        Next
        ' Quantity and Price end as they were stored, not as the grid's sums.
        TextBoxQuantity.Text = Contract("Quantity") & ""
        TextBoxPrice.Text = Contract("Price") & ""
    End Sub

    Private Function ContractColumnAt(ByVal k As Integer) As String
        ' Splits and trims on each call. k = 0 gives ContractDate and k = 1 gives
        ' SalesOrderNumber. k must be below 44.
        Return ContractColumns.Split(","c)(k).Trim
    End Function

    ''' <summary>
    ''' The contract's header values in column order, added to command.
    ''' </summary>
    Private Sub AddContractValues(ByVal Command As OleDbCommand)
        ' Values are added in ContractFields order. That order must match the column order in the
        ' command's text, because ? placeholders are bound by position.
        For Each Field As Control In ContractFields()
            Command.Parameters.AddWithValue("?", FieldValue(Field))
        Next
    End Sub

    Private Function NotValidData() As Boolean
        ' A buyer is needed in either the combo or the name box. The rest of the header may be
        ' blank.
        If ComboBoxCustomer.Text = "" AndAlso TextBoxBuyerName.Text = "" Then
            MessageBox.Show("Provide Buyer", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ComboBoxCustomer.Focus()
            Return True
        End If
        Return False
    End Function

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' A number in the box means the contract is already stored, since a save fills it in, so a
        ' second insert is refused.
        If TextBoxContractNo.Text <> "" Then
            MessageBox.Show("Contract already saved. Use Update.", belnelor)
            Exit Sub
        End If
        If NotValidData() Then Exit Sub
        If MessageBox.Show("Do you want to save the sales contract?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        ' SC, two year digits, two month digits, then this month's count plus one in five digits.
        ' With two contracts already entered this month, the number ends in 00003.
        Dim Number As String = GetSingleData("scm_SalesContract", "ContractNo", "select 'SC' + right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000' + cast(count(ContractNo)+1 as varchar(5)),5) as ContractNo from scm_SalesContract where year(EntryOn)=year(getDate()) and month(EntryOn)=month(getDate())")
        ' ContractNo, the 44 header columns and EntryBy take 46 placeholders. EntryOn is set by
        ' the server.
        Dim Command As New OleDbCommand("INSERT INTO scm_SalesContract (ContractNo, " & ContractColumns & ", EntryBy, EntryOn) VALUES (?," & String.Join(",", Enumerable.Repeat("?", ContractFields().Length)) & ",?,getdate())", Conn)
        Command.Parameters.AddWithValue("?", Number)
        AddContractValues(Command)
        Command.Parameters.AddWithValue("?", UserName)
        ' When RunStatements returns False, the number is not shown and the box stays empty, so
        ' Save can be pressed again.
        If Not RunStatements(Command) Then Exit Sub
        ' The handler is detached so that showing the new number doesn't reload the contract just
        ' written. It is attached again right after.
        RemoveHandler TextBoxContractNo.TextChanged, AddressOf TextBoxContractNo_TextChanged
        TextBoxContractNo.Text = Number
        AddHandler TextBoxContractNo.TextChanged, AddressOf TextBoxContractNo_TextChanged
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        If TextBoxContractNo.Text = "" Then
            MessageBox.Show("Select Contract No.", belnelor)
            Exit Sub
        End If
        If NotValidData() Then Exit Sub
        If MessageBox.Show("Do you want to update the sales contract?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        ' Each column gets =?, then UpdateBy, then the key. The parameters follow as 44 values,
        ' the user name, then the contract number, in that order.
        Dim Command As New OleDbCommand("UPDATE scm_SalesContract SET " & String.Join(", ", ContractColumns.Split(","c).Select(Function(c) c.Trim & "=?")) & ", UpdateBy=?, UpdateOn=getdate() WHERE ContractNo=?", Conn)
        AddContractValues(Command)
        Command.Parameters.AddWithValue("?", UserName)
        Command.Parameters.AddWithValue("?", TextBoxContractNo.Text)
        If Not RunStatements(Command) Then Exit Sub
        MessageBox.Show("Record updated properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' The contract with its sales order's styles, one row per style.
    ''' </summary>
    Private Sub ButtonPrintPreview_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreview.Click
        If TextBoxContractNo.Text = "" Then
            MessageBox.Show("Select Contract No.", belnelor)
            Exit Sub
        End If
        Try
            ' A left join, so a contract whose sales order has no items still yields one row, with
            ' empty style columns.
            cmd = New OleDbCommand("select c.*, i.StyleNo, i.ProductName, i.InventoryDetails, i.Unit, i.OrderQuantity, i.Rate, i.Total, i.POOrderNo, i.SN from scm_SalesContract c left join scm_SalesOrderItems i on i.SalesOrderNumber=c.SalesOrderNumber where c.ContractNo=? order by i.SN", Conn)
            cmd.Parameters.AddWithValue("@ContractNo", TextBoxContractNo.Text)
            da.SelectCommand = cmd
            ' Constraint checks are turned off so the fill isn't stopped by constraints already on
            ' the dataset's tables.
            ds.EnforceConstraints = False
            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")
            Dim r As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            r.Load(ResourcePath & "\Reports\CrystalReport_scm_SalesContract.rpt")
            r.SetDataSource(ds.Tables("Report"))
            r.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            r.SetParameterValue("UserName", UserName)
            Dim ReportDialog As New Report
            ReportDialog.CrystalReportViewer1.ReportSource = r
            ReportDialog.WindowState = FormWindowState.Maximized
            ReportDialog.MdiParent = MdiParent
            ReportDialog.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ' Detached while the number is blanked, then attached again.
        RemoveHandler TextBoxContractNo.TextChanged, AddressOf TextBoxContractNo_TextChanged
        TextBoxContractNo.Text = ""
        AddHandler TextBoxContractNo.TextChanged, AddressOf TextBoxContractNo_TextChanged
        For Each Field As Control In ContractFields()
            If TypeOf Field Is DateTimePicker Then
                ' Setting the contract date first moves the shipment date a week ahead. The
                ' shipment picker comes later in the list, so it is then set to now as well.
                DirectCast(Field, DateTimePicker).Value = Now
            ElseIf Field IsNot TextBoxContractPreparedBy AndAlso Field IsNot TextBoxContractPreparedByName AndAlso Field IsNot TextBoxContractPreparedByDesignation Then
                Field.Text = ""
            End If
        Next
        ' Clearing the grid runs RowsRemoved, which recomputes Quantity and Price from the rows
        ' that remain.
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub ButtonSalesOrder_Click(sender As Object, e As EventArgs) Handles ButtonSalesOrder.Click
        Dim FGS As New FormGeneralSearch
        ' Reset before the search form opens, so only a value it sets is picked up when focus
        ' returns to this button.
        gSearchValue = ""
        ' The upper bound adds 23:59:59.999 to the end date, so orders at any time on that day are
        ' listed.
        FGS.PassQuery("select SalesOrderNumber, SalesOrderTo, SalesOrderDate, RefPO, SalesOrderStatus, SalesOrderNetPayable from scm_SalesOrder where SalesOrderDate>='" & DTPFrom.Value.Date & "' and SalesOrderDate<='" & CDate(DTPTo.Value.Date & " 23:59:59.999") & "'")
    End Sub

    Private Sub ButtonSalesOrder_GotFocus(sender As Object, e As EventArgs) Handles ButtonSalesOrder.GotFocus
        ' Appending # makes the value non-Nothing, so Split works even when the search set
        ' nothing. The text before the first # is taken as the number, so A#B gives A.
        gSearchValue &= "#"
        If gSearchValue.Split("#"c)(0) <> "" Then TextBoxSalesOrderNumber.Text = gSearchValue.Split("#"c)(0)
        ' Cleared so that a later focus doesn't apply the same pick again.
        gSearchValue = ""
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim FGS As New FormGeneralSearch
        gSearchValue = ""
        ' As with sales orders, the end date runs to the last millisecond of its day.
        FGS.PassQuery("select ContractNo, ContractDate, BuyerName, SalesOrderNumber, ContractStatus, Quantity, Price from scm_SalesContract where ContractDate>='" & DateTimePickerDateFrom.Value.Date & "' and ContractDate<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "'")
    End Sub

    Private Sub ButtonSearch_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearch.GotFocus
        gSearchValue &= "#"
        ' Setting the number fires TextBoxContractNo_TextChanged, which loads the picked contract
        ' into the form.
        If gSearchValue.Split("#"c)(0) <> "" Then TextBoxContractNo.Text = gSearchValue.Split("#"c)(0)
        gSearchValue = ""
    End Sub
End Class
