' Loads approved supplier-selection lines into a grid for the chosen source (central store,
' Warehouse 2 or Warehouse 3) and saves a new purchase order made of one header row and one row
' per qualifying order line. ButtonSave_Click drives the save: it checks for a supplier with
' NotValidData, asks for confirmation, takes the next number from getGRN, builds every insert
' command first, and then runs them all in one transaction before calling PrintReport.
' ShowExistingRecords and PrintReport share the form-level SqlText, cmd, Conn, ds and da members,
' and each clears its own named table before filling it. ButtonSearch_Click and
' ButtonSearch_GotFocus pass the picked order number through gSearchValue.
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_PurchaseOrder
    Inherits System.Windows.Forms.Form

    'Used to display existing records for the selection number.
    Private Sub ShowExistingRecords(ByVal SelectionNumber As String)
        Try
            ' The three queries differ only in the stock columns they add up and the SelectionFrom
            ' filter, and any source other than Warehouse 2 or 3 gets this central query. Stock in
            ' hand is beginning stock plus stock in hand, so 40 plus 15 shows as 55. Only approved
            ' selections are returned, ordered by SN.
            SqlText = "select [scm_SupplierSelectionMaster].[SelectionNumber],[SelectionDate],[SelectionPreparedBy],[SelectionPreparedByDesignation],[SelectionPreparedByDepartment],[SelectionStatus],[SelectionApprovedBy],[SelectionType],[SelectionNote],[EntryOn],[EntryBy],ItemName,ItemBeginingStock+ItemStockInHand as ItemStockInHand,ItemBeginingWeight+ItemStockInHandWeight as ItemStockInHandWeight,ItemBeginingSize+ItemStockInHandSize as ItemStockInHandSize,[InventoryCode],[OrderQuantity],[OrderWeight],[OrderSize], ProductionNo, SalesOrderNo, ItemCategory, ItemThickNess,ItemCode, Supplier,PR_Qty,LastPRate,NeedByDate,Remarks,UnitPrice from [scm_SupplierSelectionMaster] inner join [scm_SupplierSelectionDetails] on [scm_SupplierSelectionMaster].[SelectionNumber]=[scm_SupplierSelectionDetails].[SelectionNumber] left outer join scm_items i on [scm_SupplierSelectionDetails].InventoryCode=i.ItemCode Where [scm_SupplierSelectionMaster].[SelectionNumber]=? and [scm_SupplierSelectionMaster].SelectionFrom='Central' and SelectionStatus ='Approved' Order by SN"
            If ComboBoxPurchaseOrderFrom.Text = "Warehouse 2" Then
                SqlText = "select [scm_SupplierSelectionMaster].[SelectionNumber],[SelectionDate],[SelectionPreparedBy],[SelectionPreparedByDesignation],[SelectionPreparedByDepartment],[SelectionStatus],[SelectionApprovedBy],[SelectionType],[SelectionNote],[EntryOn],[EntryBy],ItemName,ItemBeginingStockWarehouse2+ItemStockInHandWarehouse2 as ItemStockInHand,ItemBeginingWeightWarehouse2+ItemStockInHandWeightWarehouse2 as ItemStockInHandWeight,ItemBeginingSizeWarehouse2+ItemStockInHandSizeWarehouse2 as ItemStockInHandSize,[InventoryCode],[OrderQuantity],[OrderWeight],[OrderSize], ProductionNo, SalesOrderNo, ItemCategory, ItemThickNess,ItemCode, Supplier,PR_Qty,LastPRate,NeedByDate,Remarks,UnitPrice from [scm_SupplierSelectionMaster] inner join [scm_SupplierSelectionDetails] on [scm_SupplierSelectionMaster].[SelectionNumber]=[scm_SupplierSelectionDetails].[SelectionNumber] left outer join scm_items i on [scm_SupplierSelectionDetails].InventoryCode=i.ItemCode Where [scm_SupplierSelectionMaster].[SelectionNumber]=? and [scm_SupplierSelectionMaster].SelectionFrom='Warehouse 2' and SelectionStatus ='Approved' Order by SN"
            End If
            If ComboBoxPurchaseOrderFrom.Text = "Warehouse 3" Then
                SqlText = "select [scm_SupplierSelectionMaster].[SelectionNumber],[SelectionDate],[SelectionPreparedBy],[SelectionPreparedByDesignation],[SelectionPreparedByDepartment],[SelectionStatus],[SelectionApprovedBy],[SelectionType],[SelectionNote],[EntryOn],[EntryBy],ItemName,ItemBeginingStockWarehouse3+ItemStockInHandWarehouse3 as ItemStockInHand,ItemBeginingWeightWarehouse3+ItemStockInHandWeightWarehouse3 as ItemStockInHandWeight,ItemBeginingSizeWarehouse3+ItemStockInHandSizeWarehouse3 as ItemStockInHandSize,[InventoryCode],[OrderQuantity],[OrderWeight],[OrderSize], ProductionNo, SalesOrderNo, ItemCategory, ItemThickNess,ItemCode, Supplier,PR_Qty,LastPRate,NeedByDate,Remarks,UnitPrice from [scm_SupplierSelectionMaster] inner join [scm_SupplierSelectionDetails] on [scm_SupplierSelectionMaster].[SelectionNumber]=[scm_SupplierSelectionDetails].[SelectionNumber] left outer join scm_items i on [scm_SupplierSelectionDetails].InventoryCode=i.ItemCode Where [scm_SupplierSelectionMaster].[SelectionNumber]=? and [scm_SupplierSelectionMaster].SelectionFrom='Warehouse 3' and SelectionStatus ='Approved' Order by SN"
            End If
            cmd = New OleDbCommand(SqlText, Conn)
            ' OleDb binds "?" placeholders by position rather than by name, so this single value
            ' fills the SelectionNumber filter.
            cmd.Parameters.AddWithValue("?", SelectionNumber)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Filling adds rows to a table that already exists, so clearing it first keeps lines
            ' from an earlier selection number out of this result.
            If ds.Tables("ExitsingRecords") IsNot Nothing Then
                ds.Tables("ExitsingRecords").Clear()
            End If
            da.Fill(ds, "ExitsingRecords")
            If ds.Tables("ExitsingRecords").Rows.Count > 0 Then
                ' The join repeats the master columns on every row, so the header fields are read
                ' from the first row alone.
                With ds.Tables("ExitsingRecords")
                    DateTimePickerPurchaseOrderDate.Value = .Rows(0).Item("SelectionDate")
                    TextBoxPurchaseOrderNote.Text = .Rows(0).Item("SelectionNote")
                    TextBoxProductionNo.Text = .Rows(0).Item("ProductionNo")
                    TextBoxSalesOrderNo.Text = .Rows(0).Item("SalesOrderNo")
                    ComboBoxPurchaseOrderType.Text = .Rows(0).Item("SelectionType")
                    ' Supplier and contact are blanked rather than loaded, so the user has to pick
                    ' a supplier for this order, which NotValidData then requires.
                    ComboBoxSupplier.Text = ""
                    TextBoxSupplierContact.Text = ""
                    ' Row counts only the grid rows actually added, apart from cnt, because result
                    ' rows without an item name are skipped. If the second of three rows has no
                    ' name, the two kept lines get SN 1 and 2.
                    Dim Row As Integer = 0
                    For cnt As Integer = 0 To ds.Tables("ExitsingRecords").Rows.Count - 1
                        ' The outer join to scm_items gives a null ItemName for codes with no
                        ' item, and Convert.ToString turns that null into "", so such lines are
                        ' not shown.
                        If Convert.ToString(.Rows(cnt).Item("ItemName")) <> "" Then
                            DataGridView2.Rows.Add()
                            DataGridView2.Item("SN1", Row).Value = Row + 1
                            ' The source and the selection number from the text box are joined
                            ' with "#", for example "Warehouse 2#57".
                            DataGridView2.Item("Selection1", Row).Value = ComboBoxPurchaseOrderFrom.Text & "#" & TextBoxSupplierSelectionNo.Text
                            ' A line only gets here when the join matched, so ItemCode equals the
                            ' detail's InventoryCode.
                            DataGridView2.Item("InventoryCode1", Row).Value = .Rows(cnt).Item("ItemCode")
                            DataGridView2.Item("ItemName1", Row).Value = .Rows(cnt).Item("ItemName")
                            DataGridView2.Item("ItemCategory1", Row).Value = .Rows(cnt).Item("ItemCategory")
                            DataGridView2.Item("ItemThickness1", Row).Value = .Rows(cnt).Item("ItemThickness")
                            DataGridView2.Item("OrderQuantity1", Row).Value = .Rows(cnt).Item("OrderQuantity")
                            DataGridView2.Item("StockQuantity1", Row).Value = .Rows(cnt).Item("ItemStockInHand")
                            DataGridView2.Item("OrderWeight1", Row).Value = .Rows(cnt).Item("OrderWeight")
                            DataGridView2.Item("OrderSize1", Row).Value = .Rows(cnt).Item("OrderSize")
                            DataGridView2.Item("StockWeight1", Row).Value = .Rows(cnt).Item("ItemStockInHandWeight")
                            DataGridView2.Item("StockSize1", Row).Value = .Rows(cnt).Item("ItemStockInHandSize")
                            DataGridView2.Item("Supplier", Row).Value = .Rows(cnt).Item("Supplier")
                            DataGridView2.Item("PR_Qty", Row).Value = .Rows(cnt).Item("PR_Qty")
                            DataGridView2.Item("LastPRate", Row).Value = .Rows(cnt).Item("LastPRate")
                            DataGridView2.Item("NeedByDate", Row).Value = .Rows(cnt).Item("NeedByDate")
                            DataGridView2.Item("dgvRemarks", Row).Value = .Rows(cnt).Item("Remarks")
                            DataGridView2.Item("UnitPrice", Row).Value = .Rows(cnt).Item("UnitPrice")
                            Row = Row + 1
                        End If
                    Next
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonSave_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSave.Click
        Dim Str, StrDetails As String
        Dim cmd As OleDbCommand
        Dim cnt As Integer = 0
        Dim Recs As Integer

        ' The text and parameters of this command are replaced below before it runs.
        cmd = New OleDbCommand(SqlText, Conn)

        SingleQuoteReplace(Me)
        If NotValidData() = True Then Exit Sub

        ' Answering No leaves before a number is taken, so nothing is written.
        If MessageBox.Show("Do you want to create new Purchase Order?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then Exit Sub

        ' getGRN returns a nine-digit string, which fits in the Integer cnt. CStr turns it back
        ' into text for the header and for each line.
        cnt = getGRN()


        ' The 27 placeholders are filled in order by the 27 AddWithValue calls below, so a column
        ' added or removed here needs its parameter at the same position.
        Str = "INSERT INTO scm_PurchaseOrderMaster ([PurchaseOrderNumber],[PurchaseOrderMode],[PurchaseOrderDate],[PurchaseOrderPreparedBy],[PurchaseOrderPreparedByDesignation],[PurchaseOrderPreparedByDepartment],[PurchaseOrderStatus],[PurchaseOrderApprovedBy],[PurchaseOrderType],[PurchaseOrderNote], ProductionNo, SalesOrderNo,[EntryBy], Supplier,SupplierContact,ItemPrice,VAT,ShippingCost,OtherCost,TotalPrice,Discount,NetPrice,ContactPerson,TermsAndConditions,[DueDate],[CreditType],[PurchaseType]) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?);"

        cmd.CommandType = CommandType.Text
        cmd.CommandText = Str
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", CStr(cnt))
        cmd.Parameters.AddWithValue("?", ComboBoxPurchaseOrderMode.Text)
        ' .Date drops the time part, so only the calendar day is stored.
        cmd.Parameters.AddWithValue("?", DateTimePickerPurchaseOrderDate.Value.Date)
        cmd.Parameters.AddWithValue("?", TextBoxPurchaseOrderPreparedBy.Text)
        cmd.Parameters.AddWithValue("?", TextBoxPurchaseOrderPreparedByDesignation.Text)
        cmd.Parameters.AddWithValue("?", TextBoxPurchaseOrderPreparedByDepartment.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxPurchaseOrderStatus.Text)
        cmd.Parameters.AddWithValue("?", TextBoxPurchaseOrderApprovedBy.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxPurchaseOrderType.Text)
        cmd.Parameters.AddWithValue("?", TextBoxPurchaseOrderNote.Text)
        cmd.Parameters.AddWithValue("?", TextBoxProductionNo.Text)
        cmd.Parameters.AddWithValue("?", TextBoxSalesOrderNo.Text)
        cmd.Parameters.AddWithValue("?", Convert.ToString(UserName))
        cmd.Parameters.AddWithValue("?", ComboBoxSupplier.Text)
        cmd.Parameters.AddWithValue("?", TextBoxSupplierContact.Text)
        ' Val reads the leading number of the text, so "12.5 kg" gives 12.5 and an empty box gives
        ' 0.
        cmd.Parameters.AddWithValue("?", Val(TextBoxItemPrice.Text))
        cmd.Parameters.AddWithValue("?", Val(TextBoxVAT.Text))
        cmd.Parameters.AddWithValue("?", Val(TextBoxShippingCost.Text))
        cmd.Parameters.AddWithValue("?", Val(TextBoxOtherCost.Text))
        cmd.Parameters.AddWithValue("?", Val(TextBoxTotalPrice.Text))
        cmd.Parameters.AddWithValue("?", Val(TextBoxDiscount.Text))
        cmd.Parameters.AddWithValue("?", Val(TextBoxNetPrice.Text))
        cmd.Parameters.AddWithValue("?", TextBoxContactPerson.Text)
        cmd.Parameters.AddWithValue("?", TextBoxTermsAndConditions.Text)
        cmd.Parameters.AddWithValue("?", DateTimePickerDueDate.Value.Date)
        cmd.Parameters.AddWithValue("?", ComboBoxCreditType.Text)
        cmd.Parameters.AddWithValue("?", ComboBoxPurchaseType.Text)

        ' StrDetails is left as "" unless at least one grid row qualifies, and the check after the
        ' loop relies on that.
        StrDetails = ""
        Dim detailCommands As New List(Of OleDbCommand)

        For iRowDetails As Integer = 0 To DataGridView1.Rows.Count - 1
            ' A row qualifies only when it has an inventory code and a numeric quantity. A
            ' quantity of "5" qualifies, while "five" or a blank cell does not. Rows with no
            ' value, such as the grid's empty new-entry row, have no code and are skipped.
            If DataGridView1.Item("InventoryCode", iRowDetails).Value <> "" And IsNumeric(DataGridView1.Item("OrderQuantity", iRowDetails).Value) Then
                StrDetails = "INSERT INTO [scm_PurchaseOrderDetails]([PurchaseOrderNumber],[PurchaseOrderFrom],[InventoryCode],[OrderQuantity],[OrderWeight],[OrderSize],[SN],[ItemUnitPrice],[ItemTotalPrice],[DeliveryDate],[Remarks],[LastPurchaseRate]) VALUES(?,?,?,?,?,?,?,?,?,?,?,?);"
                Dim detailCmd As New OleDbCommand(StrDetails, Conn)
                detailCmd.CommandType = CommandType.Text
                ' Every line gets the same number as the header, which ties the detail rows to
                ' their order.
                detailCmd.Parameters.AddWithValue("?", CStr(cnt))
                ' The Selection cell carries the source and the selection number joined by "#".
                detailCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("Selection", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("InventoryCode", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("OrderQuantity", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("OrderWeight", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("OrderSize", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("SN", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("ItemUnitPrice", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("ItemTotalPrice", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("DeliveryDate", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.Item("Remarks", iRowDetails).Value))
                detailCmd.Parameters.AddWithValue("?", Val(DataGridView1.Item("LastPurchaseRate", iRowDetails).Value))
                detailCommands.Add(detailCmd)
            End If
        Next

        ' With no qualifying line the method leaves before the connection opens, so a header is
        ' never written without lines.
        If StrDetails = "" Then
            MessageBox.Show("Provide Order Quantity", belnelor)
            Exit Sub
        End If

        Conn.Open()
        ' The header and all its lines are committed together. If any insert fails, the rollback
        ' removes the rows already written, so no partial order remains.
        Dim tran As OleDbTransaction = Conn.BeginTransaction()
        Try
            cmd.Transaction = tran
            Recs = cmd.ExecuteNonQuery()
            For Each detailCmd As OleDbCommand In detailCommands
                detailCmd.Transaction = tran
                Recs += detailCmd.ExecuteNonQuery()
            Next
            tran.Commit()
        Catch ex As Exception
            ' The rollback sits inside its own Try so that a failure there does not hide the
            ' message of the first error.
            Try
                tran.Rollback()
            Catch
            End Try
            MessageBox.Show(ex.Message)
            ' The connection is closed on the failure path as well, before the early exit.
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' The number is shown only after the commit, and the report is then loaded for that
        ' number.
        TextBoxPurchaseOrderNumber.Text = cnt
        PrintReport(TextBoxPurchaseOrderNumber.Text)
    End Sub
    ''' <summary>
    ''' This handler is wired to ButtonClear. ClearForm leaves the order lines in DataGridView1, so
    ''' they and the order number are cleared here.
    ''' </summary>
    Private Sub ButtonNew_Click(sender As System.Object, e As System.EventArgs) Handles ButtonClear.Click
        TextBoxPurchaseOrderNumber.Text = ""
        ClearForm()
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub ButtonStockStatus_Click(sender As System.Object, e As System.EventArgs) Handles ButtonStockStatus.Click
        Dim f As New FormGeneralSearch
        ' The stock query follows the selected source and lists only active items. Only the
        ' central query turns null weight and size into 0.
        If ComboBoxPurchaseOrderFrom.Text = "Warehouse 2" Then
            f.PassQuery("select ItemCode, ItemName, ItemStockInHandWarehouse2, ItemStockInHandWeightWarehouse2, ItemStockInHandSizeWarehouse2 from scm_Items Where ItemActive = 1")
        ElseIf ComboBoxPurchaseOrderFrom.Text = "Warehouse 3" Then
            f.PassQuery("select ItemCode, ItemName, ItemStockInHandWarehouse3, ItemStockInHandWeightWarehouse3, ItemStockInHandSizeWarehouse3 from scm_Items Where ItemActive = 1")
        Else
            f.PassQuery("select ItemCode, ItemName, ItemStockInHand, coalesce(ItemStockInHandWeight,0) as ItemStockInHandWeight, coalesce(ItemStockInHandSize,0) as ItemStockInHandSize from scm_Items Where ItemActive = 1")
        End If
    End Sub

    Private Sub ButtonSearch_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSearch.Click
        Dim f As New FormGeneralSearch
        ' Resetting the value before the search opens means ButtonSearch_GotFocus acts only on a
        ' number picked in this search.
        gSearchValue = ""
        ' The end date is extended to 23:59:59.999, so orders on the last day of the range are
        ' included.
        f.PassQuery("select [PurchaseOrderNumber],[PurchaseOrderDate],[PurchaseOrderPreparedBy],[PurchaseOrderStatus],[PurchaseOrderApprovedBy] from [scm_PurchaseOrderMaster] where [PurchaseOrderDate]>='" & Me.DTPFrom.Value.Date & "' and [PurchaseOrderDate]<='" & CDate(Me.DTPTo.Value.Date & " 23:59:59.999") & "'")
    End Sub
    Private Sub ButtonSearch_GotFocus(sender As Object, e As System.EventArgs) Handles ButtonSearch.GotFocus
        ' Without a pick from the search the order number is left as it is. The appended "#"
        ' guarantees Split returns at least one element: "1024#x" gives "1024". The value is then
        ' cleared so a later focus on the button does not reload the same number.
        If gSearchValue = "" Then Exit Sub
        gSearchValue = gSearchValue & "#"
        TextBoxPurchaseOrderNumber.Text = gSearchValue.Split("#"c)(0)
        gSearchValue = ""
        If TextBoxPurchaseOrderNumber.Text <> "" Then
            Me.TextBoxPurchaseOrderNumber.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The next purchase order number: two-digit year, two-digit month and five digits, one more
    ''' than the highest of this month's orders, as scm_SalesOrder numbers its orders.
    ''' </summary>
    Private Function getGRN() As String
        ' Only orders entered in the current month count, so the five-digit suffix starts again
        ' each month. If this month's highest order ends in 00012, the next one ends in 00013, and
        ' with no orders yet coalesce gives 0, so the suffix is 00001. The padding with zeros and
        ' right(...,5) keep the suffix at five digits.
        Return GetSingleData("scm_PurchaseOrderMaster", "GRNNo", "select right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000000' + cast(coalesce(max(cast(right(PurchaseOrderNumber,5) as Numeric(18,0))),0)+1 as varchar(5)),5) as GRNNo  from scm_PurchaseOrderMaster where year(EntryOn)=year(getDate()) and month(EntryOn)=month(getDate())")
    End Function

    ''' <summary>
    ''' True, with a message, when no supplier is chosen.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' Trim makes a supplier made only of spaces count as none chosen.
        If Trim(ComboBoxSupplier.Text) = "" Then
            MessageBox.Show("Select Supplier", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ComboBoxSupplier.Focus()
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Shows the purchase order in CrystalReport_scm_PurchaseOrder, the report the e-mail
    ''' attaches.
    ''' </summary>
    Private Sub PrintReport(ByVal PurchaseOrderNumber As String)
        Try
            ' The order number is passed as @InvoiceNo, and every other argument of the stored
            ' procedure is fixed.
            SqlText = "Exec scm_spReports @ReportName='scmPurchaseOrder', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @InvoiceNo=?, @ID='101', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", PurchaseOrderNumber)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' The Report table is cleared first so that an earlier report's rows are not added to
            ' this one.
            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")
            Dim cryRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReport_scm_PurchaseOrder.rpt")
            cryRpt.SetDataSource(ds.Tables("Report"))
            Dim frm As New Report
            frm.CrystalReportViewer1.ReportSource = cryRpt
            frm.WindowState = FormWindowState.Maximized
            ' The viewer gets the same MDI parent as this form, so it opens inside the same main
            ' window.
            frm.MdiParent = Me.MdiParent
            frm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the order's header, supplier, prices and the selection lines for a new order; the
    ''' order lines are cleared by the caller.
    ''' </summary>
    Private Sub ClearForm()
        DataGridView2.Rows.Clear()
        ' Setting Text to "" clears both typed and selected values in the combo boxes in the list.
        For Each Box As Control In {TextBoxPurchaseOrderNote, TextBoxProductionNo, TextBoxSalesOrderNo, ComboBoxPurchaseOrderType, ComboBoxSupplier, TextBoxSupplierContact, TextBoxContactPerson, TextBoxTermsAndConditions, TextBoxItemPrice, TextBoxVAT, TextBoxShippingCost, TextBoxOtherCost, TextBoxTotalPrice, TextBoxDiscount, TextBoxNetPrice}
            Box.Text = ""
        Next
        ' The order date is reset to the current date and time.
        DateTimePickerPurchaseOrderDate.Value = Now
    End Sub

End Class
