' Builds a supplier selection's item list in DataGridView1 in three ways: typing an item code,
' entering a code in the grid, or copying lines from an approved purchase requisition. The
' requisition number reaches TextBoxItemPurchaseRequisitionNo either directly or from gSearchValue
' when ButtonSearch1 regains focus. Each change to that box empties DataGridView2 and reloads it
' with the requisition's lines and warehouse stock. ButtonAddItems then copies qualifying lines
' into DataGridView1, adding current cost and last purchase price. Item details come from the
' shared ds table RECEIVINGPRODUCT or GetSingleData, and errors are shown in message boxes.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_SupplierSelection
    Inherits System.Windows.Forms.Form

    Private Sub TextBoxItemCodes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxItemCodeS.KeyUp
        If e.KeyCode = Keys.Return Then
            ' Only the Return key triggers the lookup, and quotes in the code are doubled so the
            ' literal stays closed.
            Dim iName As String = GetSingleData("ItemCode", "ItemName", "select top 1 ItemName from scm_Items where ItemCode='" & Replace(TextBoxItemCodeS.Text, "'", "''") & "'")
            ' An empty result means no item has that code, and the box keeps its text so the user
            ' can correct it.
            If iName = "" Then
                MessageBox.Show("Item did not found.", belnelor)
            Else
                setProductFromSearch(iName)
                ' The box is cleared only after a match, ready for the next code.
                TextBoxItemCodeS.Text = ""
            End If
        End If
    End Sub
    Private Sub setProductFromSearch(ByVal ProductName As String)
        Try
            ' Duplicate check: if any row other than DatagridProductNameRow already holds this
            ' item name, the method returns without adding a row and without hiding
            ' ComboBoxProductName.
            For index As Integer = 0 To DataGridView1.Rows.Count - 1
                If index <> DatagridProductNameRow And DataGridView1.Item("ItemName", index).Value = ProductName Then
                    Exit Sub
                End If
            Next
            ' With the grid's blank new row at the end, Rows.Add inserts ahead of it, so the index
            ' Count-1 read here names the added row; e.g. three filled rows plus the new row give
            ' Count 4, the item lands in row 3 and gets SN 4.
            DatagridProductNameRow = DataGridView1.Rows.Count - 1
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("ItemName='" & Replace(ProductName, "'", "''") & "'")
            ' A name missing from RECEIVINGPRODUCT adds nothing, but the combo box is still hidden
            ' below.
            If foundRows.Length > 0 Then
                DataGridView1.Rows.Add()
                DataGridView1.Item("SN", DatagridProductNameRow).Value = DatagridProductNameRow + 1
                DataGridView1.Item("InventoryCode", DatagridProductNameRow).Value = foundRows(0).Item("ItemCode")
                DataGridView1.Item("ItemName", DatagridProductNameRow).Value = ProductName
                DataGridView1.Item("ItemCategory", DatagridProductNameRow).Value = foundRows(0).Item("ItemCategory")
                DataGridView1.Item("ItemThickness", DatagridProductNameRow).Value = foundRows(0).Item("ItemThickness")
                DataGridView1.Item("StockQuantity", DatagridProductNameRow).Value = foundRows(0).Item("ItemStockInHand")
                DataGridView1.Item("StockWeight", DatagridProductNameRow).Value = foundRows(0).Item("ItemStockInHandWeight")
                DataGridView1.Item("StockSize", DatagridProductNameRow).Value = foundRows(0).Item("ItemStockInHandSize")
                DataGridView1.Item("UnitPrice", DatagridProductNameRow).Value = foundRows(0).Item("ItemUnitCost")
            End If
            ComboBoxProductName.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick



    End Sub
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Try

            ' Header-row events (RowIndex -1) are ignored, as are all changes while frmshown is
            ' not 1.
            If e.RowIndex = -1 Then
            ElseIf frmshown = 1 Then

                If e.ColumnIndex = DataGridView1.Columns("ProductCodeSearch").Index Then
                    ' Appending "" turns a Nothing cell value into an empty string before quotes
                    ' are doubled.
                    foundRows = ds.Tables("RECEIVINGPRODUCT").Select("ItemCode='" & Replace(DataGridView1(DataGridView1.Columns("ProductCodeSearch").Index, e.RowIndex).Value & "", "'", "''") & "'")
                    If foundRows.Length > 0 Then
                        DataGridView1.Item("InventoryCode", e.RowIndex).Value = foundRows(0).Item("ItemCode")
                        DataGridView1.Item("ItemName", e.RowIndex).Value = foundRows(0).Item("ItemName")
                        DataGridView1.Item("StockQuantity", e.RowIndex).Value = foundRows(0).Item("ItemStockInHand")
                        DataGridView1.Item("StockWeight", e.RowIndex).Value = foundRows(0).Item("ItemStockInHandWeight")
                        DataGridView1.Item("StockSize", e.RowIndex).Value = foundRows(0).Item("ItemStockInHandSize")
                        DataGridView1.Item("UnitPrice", e.RowIndex).Value = foundRows(0).Item("ItemUnitCost")
                        DataGridView1.Item("ItemDescription", e.RowIndex).Value = foundRows(0).Item("ItemDescription")

                        ' Last purchase rate is the unit price on the order detail with the
                        ' highest PurchaseOrderNumber for this code. Assigning UnitPrice above
                        ' re-raises this event for that column, so the total below is recomputed
                        ' as well.
                        DataGridView1.Item("LastPRate", e.RowIndex).Value = GetSingleData("scm_PurchaseOrderDetails", "ItemUnitPrice", "select top 1 ItemUnitPrice from scm_PurchaseOrderDetails Where InventoryCode='" & Replace(foundRows(0).Item("ItemCode") & "", "'", "''") & "' Order by PurchaseOrderNumber desc")

                    End If
                End If
                If e.ColumnIndex = DataGridView1.Columns("OrderQuantity").Index Or e.ColumnIndex = DataGridView1.Columns("UnitPrice").Index Then
                    ' Val reads the leading number of each cell and gives 0 for empty or
                    ' non-numeric text, so a unit price of 12.5 and quantity of 4 give 50, while a
                    ' blank quantity gives 0.
                    DataGridView1.Item("ItemTotalPrice", e.RowIndex).Value = Val(DataGridView1.Item("UnitPrice", e.RowIndex).Value) * Val(DataGridView1.Item("OrderQuantity", e.RowIndex).Value)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub ButtonSearch1_Click(sender As Object, e As EventArgs) Handles ButtonSearch1.Click
        ' gSearchValue is emptied before the search so that ButtonSearch1_GotFocus sees only a
        ' value set after this click.
        Dim Search As FormGeneralSearch = New FormGeneralSearch()
        gSearchValue = ""
        If ComboBoxSelectionFrom.Text = "Warehouse 2" Then
            ' The end date is stretched to 23:59:59.999 so requisitions from any time on the last
            ' day are included; only approved requisitions of the chosen source are listed.
            Search.PassQuery("select [RequisitionNumber],RequisitionFrom,[RequisitionDate],[RequisitionPreparedBy],[RequisitionStatus],[RequisitionApprovedBy] from [scm_PurchaseRequisitionMaster] where [RequisitionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [RequisitionDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and RequisitionFrom='Warehouse 2' and RequisitionStatus ='Approved'")
        ElseIf ComboBoxSelectionFrom.Text = "Warehouse 3" Then
            Search.PassQuery("select [RequisitionNumber],RequisitionFrom,[RequisitionDate],[RequisitionPreparedBy],[RequisitionStatus],[RequisitionApprovedBy] from [scm_PurchaseRequisitionMaster] where [RequisitionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [RequisitionDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and RequisitionFrom='Warehouse 3' and RequisitionStatus ='Approved'")
        Else
            ' Any selection other than Warehouse 2 or Warehouse 3 searches requisitions from
            ' Central.
            Search.PassQuery("select [RequisitionNumber],RequisitionFrom,[RequisitionDate],[RequisitionPreparedBy],[RequisitionStatus],[RequisitionApprovedBy] from [scm_PurchaseRequisitionMaster] where [RequisitionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [RequisitionDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and RequisitionFrom='Central' and RequisitionStatus ='Approved'")
        End If
    End Sub

    Private Sub TextBoxItemRequisitionNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemPurchaseRequisitionNo.TextChanged
        ' Every change reloads DataGridView2 from scratch, including a change to an empty number.
        ClearForm()
        ShowExistingRecords(TextBoxItemPurchaseRequisitionNo.Text)
    End Sub
    Private Sub ButtonSearch1_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearch1.GotFocus
        ' Appending "#" makes Split always return at least one part, so an empty gSearchValue
        ' yields "" and "PR-7#Central" yields "PR-7".
        gSearchValue = gSearchValue & "#"
        TextBoxItemPurchaseRequisitionNo.Text = gSearchValue.Split("#"c)(0)
        ' Emptying it stops a later focus on the button from loading the same requisition again.
        gSearchValue = ""
        If TextBoxItemPurchaseRequisitionNo.Text <> "" Then
            TextBoxItemPurchaseRequisitionNo.Focus()
        End If
    End Sub
    Private Sub ButtonAddItems_Click(sender As Object, e As EventArgs) Handles ButtonAddItems.Click
        Try
            For get_index As Integer = 0 To DataGridView2.Rows.Count - 1

                ' The grid's blank new row has a Nothing name, which VB compares as equal to "",
                ' so it is skipped along with lines whose quantity is zero or not numeric.
                If DataGridView2.Item("ItemName1", get_index).Value <> "" And Val(DataGridView2.Item("OrderQuantity1", get_index).Value) > 0 Then
                    ' The upper bound is fixed when the loop starts, so only the last pass, on the
                    ' new-row index, acts and each qualifying line appends exactly one row; no
                    ' duplicate check is made here, unlike setProductFromSearch.
                    For index As Integer = 0 To DataGridView1.Rows.Count - 1
                        If index = DataGridView1.Rows.Count - 1 Then
                            DataGridView1.Rows.Add()
                            DataGridView1.Item("SN", index).Value = index + 1
                            DataGridView1.Item("Requisition", index).Value = DataGridView2.Item("Requisition1", get_index).Value
                            DataGridView1.Item("InventoryCode", index).Value = DataGridView2.Item("InventoryCode1", get_index).Value
                            DataGridView1.Item("ItemName", index).Value = DataGridView2.Item("ItemName1", get_index).Value
                            DataGridView1.Item("ItemCategory", index).Value = DataGridView2.Item("ItemCategory1", get_index).Value
                            DataGridView1.Item("ItemThickness", index).Value = DataGridView2.Item("ItemThickness1", get_index).Value
                            DataGridView1.Item("OrderQuantity", index).Value = DataGridView2.Item("OrderQuantity1", get_index).Value
                            DataGridView1.Item("StockQuantity", index).Value = DataGridView2.Item("StockQuantity1", get_index).Value
                            DataGridView1.Item("OrderWeight", index).Value = DataGridView2.Item("OrderWeight1", get_index).Value
                            DataGridView1.Item("OrderSize", index).Value = DataGridView2.Item("OrderSize1", get_index).Value
                            DataGridView1.Item("StockWeight", index).Value = DataGridView2.Item("StockWeight1", get_index).Value
                            DataGridView1.Item("StockSize", index).Value = DataGridView2.Item("StockSize1", get_index).Value
                            ' Unit price is the item's current cost looked up by name, not a price
                            ' carried on the requisition.
                            DataGridView1.Item("UnitPrice", index).Value = GetSingleData("scm_items", "ItemUnitCost", "select top 1 ItemUnitCost from scm_items where ItemName='" & Replace(DataGridView1.Item("ItemName", index).Value & "", "'", "''") & "'")
                            DataGridView1.Item("LastPRate", index).Value = GetSingleData("scm_PurchaseOrderDetails", "ItemUnitPrice", "select top 1 ItemUnitPrice from scm_PurchaseOrderDetails Where InventoryCode='" & Replace(DataGridView1.Item("InventoryCode", index).Value & "", "'", "''") & "' Order by PurchaseOrderNumber desc")
                            ' Need-by date defaults to today's date without a time part.
                            DataGridView1.Item("NeedByDate", index).Value = Now.Date
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonClearItems_Click(sender As Object, e As EventArgs) Handles ButtonClearItems.Click
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub ComboBoxRequisitionFrom_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' No Handles clause is attached, so this runs only when wired elsewhere.
        TextBoxItemPurchaseRequisitionNo.Text = ""
    End Sub

    Private Sub DateTimePickerDateFrom_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerDateFrom.ValueChanged
        ' Changing either date clears the requisition number, which through TextChanged also
        ' empties DataGridView2.
        TextBoxItemPurchaseRequisitionNo.Text = ""
    End Sub

    Private Sub DateTimePickerDateTo_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerDateTo.ValueChanged
        TextBoxItemPurchaseRequisitionNo.Text = ""
    End Sub

    ''' <summary>
    ''' Empties the requisition lines, so a newly chosen requisition replaces them.
    ''' </summary>
    Private Sub ClearForm()
        DataGridView2.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Lists the items of the approved purchase requisition, with the stock of the warehouse the
    ''' selection is made for, as scm_PurchaseOrder lists a selection's items.
    ''' </summary>
    Private Sub ShowExistingRecords(ByVal RequisitionNumber As String)
        Try
            ' W picks the column suffix for the stock columns: Warehouse 2 reads the columns
            ' ending in Warehouse2, Warehouse 3 those ending in Warehouse3, and any other
            ' selection the unsuffixed columns.
            Dim W As String = If(ComboBoxSelectionFrom.Text = "Warehouse 2", "Warehouse2", If(ComboBoxSelectionFrom.Text = "Warehouse 3", "Warehouse3", ""))
            ' Each stock figure is beginning stock plus stock in hand for that warehouse; the left
            ' join keeps requisition lines whose code has no item, and the number is passed as an
            ' OleDb positional parameter.
            SqlText = "select d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, i.ItemName, i.ItemCategory, i.ItemThickness, ItemBeginingStock" & W & "+ItemStockInHand" & W & " as ItemStockInHand, ItemBeginingWeight" & W & "+ItemStockInHandWeight" & W & " as ItemStockInHandWeight, ItemBeginingSize" & W & "+ItemStockInHandSize" & W & " as ItemStockInHandSize from [scm_PurchaseRequisitionMaster] m inner join [scm_PurchaseRequisitionDetails] d on m.[RequisitionNumber]=d.[RequisitionNumber] left outer join scm_items i on d.InventoryCode=i.ItemCode Where m.[RequisitionNumber]=? and RequisitionStatus='Approved' Order by SN"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("?", RequisitionNumber)
            da.SelectCommand = cmd
            ' The table is emptied first because Fill adds rows to an existing table, which would
            ' otherwise mix in lines from earlier requisitions.
            If ds.Tables("ExitsingRecords") IsNot Nothing Then ds.Tables("ExitsingRecords").Clear()
            da.Fill(ds, "ExitsingRecords")
            For Each row As DataRow In ds.Tables("ExitsingRecords").Rows
                ' Lines whose code matched no item have a null ItemName and are left out.
                If IsDBNull(row("ItemName")) Then Continue For
                Dim n As Integer = DataGridView2.Rows.Add()
                ' Numbering follows grid rows, so skipped lines leave no gaps.
                DataGridView2.Item("SN1", n).Value = n + 1
                ' The source tag combines selection and number, e.g. "Warehouse 2#PR-7", and is
                ' copied unchanged into DataGridView1's Requisition column.
                DataGridView2.Item("Requisition1", n).Value = ComboBoxSelectionFrom.Text & "#" & RequisitionNumber
                DataGridView2.Item("InventoryCode1", n).Value = row("InventoryCode")
                DataGridView2.Item("ItemName1", n).Value = row("ItemName")
                DataGridView2.Item("ItemCategory1", n).Value = row("ItemCategory")
                DataGridView2.Item("ItemThickness1", n).Value = row("ItemThickness")
                DataGridView2.Item("OrderQuantity1", n).Value = row("OrderQuantity")
                DataGridView2.Item("StockQuantity1", n).Value = row("ItemStockInHand")
                DataGridView2.Item("OrderWeight1", n).Value = row("OrderWeight")
                DataGridView2.Item("StockWeight1", n).Value = row("ItemStockInHandWeight")
                DataGridView2.Item("OrderSize1", n).Value = row("OrderSize")
                DataGridView2.Item("StockSize1", n).Value = row("ItemStockInHandSize")
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
