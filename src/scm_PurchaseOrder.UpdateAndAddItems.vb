' Edits a stored purchase order. Item lines reach DataGridView1 from approved supplier selections
' listed in DataGridView2, from an item-code lookup, or from a product code typed into the grid.
' Edits to quantity or unit price recompute the line total and, through setSummaryTotal, the price
' boxes that ButtonUpdate_Click later saves. Saving deletes the order's detail rows, updates the
' master row and re-inserts one detail row per filled grid line in a single parameterised command,
' then passes the number to PrintReport. The form-level fields foundRows, DatagridProductNameRow
' and gSearchValue carry state between handlers, and changing the selection source or date range
' clears the selection number, which clears and reloads the form.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


Partial Public Class scm_PurchaseOrder
    Inherits System.Windows.Forms.Form

    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        Dim UpdateSqlText As String
        Dim PurchaseOrderId As Integer
        ' This one command receives every "?" parameter for the delete, the update and all detail
        ' inserts, in the order the placeholders appear in the final text. OleDb binds them by
        ' position, not by name, so reordering any AddWithValue call or SQL fragment shifts each
        ' later value into the wrong column.
        Dim PurchaseOrerMasterSqlText As OleDbCommand = New OleDbCommand(SqlText, Conn)
        Dim PurchaseOrderNumbers As String = ""
        Dim ItemDetailsSqlText As String = ""

        Dim PKey As Integer = 0

        SingleQuoteReplace(Me)
        If NotValidData() = True Then
            Return
        End If
        ' The order must already exist, since an empty EntryOn result ends the save; this handler
        ' only edits orders and never creates them.
        PurchaseOrderNumbers = GetSingleData("scm_PurchaseOrderMaster", "EntryOn", "select [EntryOn] from [scm_PurchaseOrderMaster]  Where [PurchaseOrderNumber]='" & TextBoxPurchaseOrderNumber.Text.Replace("'", "''") & "'")

        If PurchaseOrderNumbers = "" Then
            MessageBox.Show("PurchaseOrder number is not exists, please provide proper number.")
            TextBoxPurchaseOrderNumber.Focus()
            Return
        Else
            Dim PurchaseOrderStatus As String

            ' The lock is read from the stored row, not from ComboBoxPurchaseOrderStatus, so
            ' changing the combo does not unlock an approved order.
            PurchaseOrderStatus = GetSingleData("scm_PurchaseOrderMaster", "PurchaseOrderStatus", "select top 1 PurchaseOrderStatus from scm_PurchaseOrderMaster Where [PurchaseOrderNumber]='" & TextBoxPurchaseOrderNumber.Text.Replace("'", "''") & "'")
            If PurchaseOrderStatus = "Approved" Then
                MessageBox.Show("This Purchase Order already approved. You can not edit this.", belnelor)
                Return
            End If

            If MessageBox.Show("PurchaseOrder number already exists, do you want to edit?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                Return
            Else
                ' PKey is an Integer, so the number text is converted here; the converted value is
                ' written back to the text box after the save.
                PKey = TextBoxPurchaseOrderNumber.Text
            End If

        End If



        ' Stored detail lines are deleted first and re-inserted from the grid below, so the saved
        ' lines end up matching the grid rows that have an InventoryCode. The first parameter
        ' belongs to this DELETE.
        UpdateSqlText = " Delete from scm_PurchaseOrderDetails Where [PurchaseOrderNumber]=?;"
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxPurchaseOrderNumber.Text)

        ' There are 24 SET values plus the WHERE key, so 25 parameters are added below in this
        ' exact order; with the delete's one, 26 parameters come before any detail insert.
        UpdateSqlText = UpdateSqlText & "UPDATE scm_PurchaseOrderMaster SET [DueDate]=?,[CreditType]=?,[PurchaseType]=?,PurchaseOrderMode=?,[PurchaseOrderDate]=?,[PurchaseOrderPreparedBy]=?,[PurchaseOrderStatus]=?,[EntryBy]=?,[PurchaseOrderApprovedBy]=?,[PurchaseOrderType]=?,[PurchaseOrderNote]=?, ProductionNo=?, SalesOrderNo=?,Supplier=?,ContactPerson=?,SupplierContact=?,ItemPrice=?,VAT=?,ShippingCost=?,OtherCost=?,TotalPrice=?,Discount=?,NetPrice=?,TermsAndConditions=? WHERE [PurchaseOrderNumber]=?;"
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", DateTimePickerDueDate.Value.Date)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", ComboBoxCreditType.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", ComboBoxPurchaseType.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", ComboBoxPurchaseOrderMode.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", DateTimePickerPurchaseOrderDate.Value.Date)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxPurchaseOrderPreparedBy.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", ComboBoxPurchaseOrderStatus.Text)
        ' EntryBy takes the logged-in UserName; appending "" turns Nothing into an empty string.
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", UserName & "")
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxPurchaseOrderApprovedBy.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", ComboBoxPurchaseOrderType.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxPurchaseOrderNote.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxProductionNo.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxSalesOrderNo.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", ComboBoxSupplier.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxContactPerson.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxSupplierContact.Text)
        ' Val reads the leading number of the text and gives 0 for empty text, e.g. "12.5abc"
        ' becomes 12.5, so these amounts never raise a conversion error.
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(TextBoxItemPrice.Text))
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(TextBoxVAT.Text))
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(TextBoxShippingCost.Text))
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(TextBoxOtherCost.Text))
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(TextBoxTotalPrice.Text))
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(TextBoxDiscount.Text))
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(TextBoxNetPrice.Text))
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxTermsAndConditions.Text)
        PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", TextBoxPurchaseOrderNumber.Text)

        ' The loop stops at Count - 2 so the grid's last row, the blank new-entry row, is skipped,
        ' and rows with an empty InventoryCode are skipped too. Each kept row adds one INSERT and
        ' 12 parameters, so two filled lines bring the total to 26 + 24 = 50.
        For RowCounter As Integer = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Item("InventoryCode", RowCounter).Value <> "" Then
                ItemDetailsSqlText = ItemDetailsSqlText & "INSERT INTO [scm_PurchaseOrderDetails]([PurchaseOrderNumber],[PurchaseOrderFrom],[InventoryCode],[OrderQuantity],[OrderWeight],[OrderSize],[SN],[ItemUnitPrice],[ItemTotalPrice],[DeliveryDate],[Remarks],[LastPurchaseRate]) VALUES(?,?,?,?,?,?,?,?,?,?,?,?);"
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Me.TextBoxPurchaseOrderNumber.Text)
                ' The Selection cell, which AddItem builds as selection numbers joined with "#",
                ' is stored as PurchaseOrderFrom.
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Me.DataGridView1.Item("Selection", RowCounter).Value & "")
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Me.DataGridView1.Item("InventoryCode", RowCounter).Value & "")
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Me.DataGridView1.Item("OrderQuantity", RowCounter).Value & "")
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(Me.DataGridView1.Item("OrderWeight", RowCounter).Value))
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(Me.DataGridView1.Item("OrderSize", RowCounter).Value))
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(Me.DataGridView1.Item("SN", RowCounter).Value))
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(Me.DataGridView1.Item("ItemUnitPrice", RowCounter).Value))
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(Me.DataGridView1.Item("ItemTotalPrice", RowCounter).Value))
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Me.DataGridView1.Item("DeliveryDate", RowCounter).Value & "")
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Me.DataGridView1.Item("Remarks", RowCounter).Value & "")
                PurchaseOrerMasterSqlText.Parameters.AddWithValue("?", Val(Me.DataGridView1.Item("LastPurchaseRate", RowCounter).Value))
            End If

        Next
        PurchaseOrerMasterSqlText.CommandType = CommandType.Text
        ' The delete, the update and the inserts are concatenated into one command text, which the
        ' single ExecuteNonQuery below runs.
        PurchaseOrerMasterSqlText.CommandText = UpdateSqlText + ItemDetailsSqlText


        Conn.Open()
        ' On a database error the message is shown and the connection closed before returning, so
        ' the text box keeps the typed number and no report is printed.
        Try
            PurchaseOrderId = PurchaseOrerMasterSqlText.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Return
        End Try
        Conn.Close()
        TextBoxPurchaseOrderNumber.Text = PKey
        PrintReport(TextBoxPurchaseOrderNumber.Text)

    End Sub


    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Each row gets SN = index + 1 when it is entered, e.g. index 0 shows 1, so a fresh entry
        ' row is numbered as soon as the user moves into it.
        DataGridView1.Item("SN", e.RowIndex).Value = e.RowIndex + 1


    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' All rows but the last new-entry row are renumbered from 1, e.g. removing the second of
        ' three items leaves SN 1 and 2.
        For RowCounter As Integer = 0 To DataGridView1.Rows.Count - 2
            DataGridView1.Item("SN", RowCounter).Value = RowCounter + 1
        Next

    End Sub

    Private Sub LabelRemoveItem_Click(sender As Object, e As EventArgs) Handles LabelRemoveItem.Click
        ' A count of 1 leaves only the new-entry row, which the grid cannot remove; the IsNewRow
        ' check guards the same row when other rows exist.
        If DataGridView1.Rows.Count = 1 Then
            Return
        End If
        If DataGridView1.CurrentRow IsNot Nothing AndAlso Not DataGridView1.CurrentRow.IsNewRow Then
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)

        End If
    End Sub

    Private Sub TextBoxItemCodeS_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemCodeS.TextChanged
    End Sub

    Private Sub TextBoxItemCodes_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCodeS.KeyUp
        If e.KeyCode <> Keys.Enter Then
            Return
        End If
        Dim ItemName As String

        ' Quotes in the code are doubled so a code with an apostrophe stays inside the SQL
        ' literal. Only the name is read here; setProductFromSearch then takes the other item data
        ' from the cached RECEIVINGPRODUCT table by that name.
        ItemName = GetSingleData("ItemCode", "ItemName", "select top 1 ItemName from scm_Items where ItemCode='" & TextBoxItemCodeS.Text.Replace("'", "''") & "'")
        If ItemName = "" Then
            MessageBox.Show("Item did not found.", belnelor)
        Else
            setProductFromSearch(ItemName)
            ' The box is cleared only after a hit, so a code that was not found stays for
            ' correction.
            TextBoxItemCodeS.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Fills a new grid line from the in-memory ds table "RECEIVINGPRODUCT" rather than from the
    ''' database; a name missing from that table adds nothing.
    ''' </summary>
    Private Sub setProductFromSearch(ProductName As String)
        Try

            'First check if this product already exists.
            For RowCounter As Integer = 0 To Me.DataGridView1.Rows.Count - 1
                ' An item name already present on any row ends the call without adding, so
                ' each name appears once.
                If Me.DataGridView1.Item("ItemName", RowCounter).Value = ProductName Then
                    Return
                End If
            Next

            ' Rows.Add places the added row in front of the grid's new-entry row, so the index
            ' taken before adding, Count - 1, is where it lands. With two items plus the entry
            ' row, Count is 3 and the product fills index 2 with SN 3.
            DatagridProductNameRow = Me.DataGridView1.Rows.Count - 1
            ' DataTable.Select takes a filter expression, so quotes in the name are doubled to
            ' keep it one string literal; only the first matching row is used.
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("ItemName='" & (ProductName & "").Replace("'", "''") & "'")

            If foundRows.Length > 0 Then
                DataGridView1.Rows.Add()
                DataGridView1.Item("SN", DatagridProductNameRow).Value = DatagridProductNameRow + 1
                DataGridView1.Item("InventoryCode", DatagridProductNameRow).Value = foundRows(0)("ItemCode")
                DataGridView1.Item("ItemName", DatagridProductNameRow).Value = ProductName
                DataGridView1.Item("ItemCategory", DatagridProductNameRow).Value = foundRows(0)("ItemCategory")
                DataGridView1.Item("ItemThickness", DatagridProductNameRow).Value = foundRows(0)("ItemThickness")
                DataGridView1.Item("StockQuantity", DatagridProductNameRow).Value = foundRows(0)("ItemStockInHand")
                DataGridView1.Item("StockWeight", DatagridProductNameRow).Value = foundRows(0)("ItemStockInHandWeight")
                DataGridView1.Item("StockSize", DatagridProductNameRow).Value = foundRows(0)("ItemStockInHandSize")
                DataGridView1.Item("ItemUnitPrice", DatagridProductNameRow).Value = foundRows(0)("ItemUnitCost")

            End If

            ' The product combo is hidden whether or not a match was found.
            ComboBoxProductName.Visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Try

            ' Changes made while frmshown is not 1 are ignored, and the -1 check skips header
            ' cells.
            If e.RowIndex <> -1 And frmshown = 1 Then
                ' Writing ItemUnitPrice in this branch raises this event again for that column,
                ' which recomputes the line total in the branch below.
                If e.ColumnIndex = DataGridView1.Columns("ProductCodeSearch").Index Then
                    foundRows = ds.Tables("RECEIVINGPRODUCT").Select("ItemCode='" & (DataGridView1.Item(DataGridView1.Columns("ProductCodeSearch").Index, e.RowIndex).Value & "").Replace("'", "''") & "'")
                    If foundRows.Length > 0 Then
                        DataGridView1.Item("InventoryCode", e.RowIndex).Value = foundRows(0)("ItemCode")
                        DataGridView1.Item("ItemName", e.RowIndex).Value = foundRows(0)("ItemName")
                        DataGridView1.Item("StockQuantity", e.RowIndex).Value = foundRows(0)("ItemStockInHand")
                        DataGridView1.Item("StockWeight", e.RowIndex).Value = foundRows(0)("ItemStockInHandWeight")
                        DataGridView1.Item("StockSize", e.RowIndex).Value = foundRows(0)("ItemStockInHandSize")
                        DataGridView1.Item("ItemUnitPrice", e.RowIndex).Value = foundRows(0)("ItemUnitCost")
                        DataGridView1.Item("ItemDescription", e.RowIndex).Value = foundRows(0)("ItemDescription")
                        ' LastPurchaseRate is the unit price from the stored detail line for this
                        ' code with the greatest PurchaseOrderNumber.
                        DataGridView1.Item("LastPurchaseRate", e.RowIndex).Value = GetSingleData("scm_PurchaseOrderDetails", "ItemUnitPrice", "select top 1 ItemUnitPrice from scm_PurchaseOrderDetails Where InventoryCode='" & (foundRows(0)("ItemCode") & "").Replace("'", "''") & "' Order by PurchaseOrderNumber desc")

                    End If
                End If

                If e.ColumnIndex = DataGridView1.Columns("OrderQuantity").Index Or e.ColumnIndex = DataGridView1.Columns("ItemUnitPrice").Index Then
                    ' The line total is unit price times quantity through Val, e.g. 12.5 × 4 = 50,
                    ' with a blank cell counting as 0. Setting ItemTotalPrice raises this event
                    ' again, but that column matches neither branch, so it does not loop.
                    DataGridView1.Item("ItemTotalPrice", e.RowIndex).Value = Val(DataGridView1.Item("ItemUnitPrice", e.RowIndex).Value) * Val(DataGridView1.Item("OrderQuantity", e.RowIndex).Value)
                    setSummaryTotal()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Sums ItemTotalPrice over every row and rounds the sum to 2 decimals. VAT, shipping and other
    ''' cost are then added as amounts, not rates, and Discount is subtracted. Example: lines of
    ''' 60.456 and 40 give 100.46; with VAT 15, shipping 5 and other 0 the total is 120.46, and a
    ''' discount of 10.46 leaves a net of 110.
    ''' </summary>
    Private Sub setSummaryTotal()
        Try
            Dim intSummaryTotal As Double = 0
            For RowCounter As Integer = 0 To Me.DataGridView1.Rows.Count - 1
                intSummaryTotal += Val(Me.DataGridView1.Item("ItemTotalPrice", RowCounter).Value)

            Next
            ' Only the item sum is rounded; total and net are plain sums of the box values.
            Me.TextBoxItemPrice.Text = Math.Round(intSummaryTotal, 2)
            Me.TextBoxTotalPrice.Text = Val(TextBoxItemPrice.Text) + Val(TextBoxVAT.Text) + Val(TextBoxShippingCost.Text) + Val(TextBoxOtherCost.Text)
            Me.TextBoxNetPrice.Text = Val(TextBoxTotalPrice.Text) - Val(TextBoxDiscount.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try


    End Sub
    Private Sub ButtonSearch1_Click(sender As Object, e As EventArgs) Handles ButtonSearch1.Click
        Dim SearchR As New FormGeneralSearch
        ' gSearchValue is cleared before the query is passed, so the GotFocus handler acts only on
        ' a value set after this search.
        gSearchValue = ""
        ' Every branch lists only approved supplier selections in the chosen date range; any
        ' source text other than the two warehouses falls back to 'Central'. Appending
        ' 23:59:59.999 to the end date includes selections made during that whole last day.
        If ComboBoxPurchaseOrderFrom.Text = "Warehouse 2" Then
            SearchR.PassQuery("select [SelectionNumber],SelectionFrom,[SelectionDate],[SelectionPreparedBy],[SelectionStatus],[SelectionApprovedBy] from [scm_SupplierSelectionMaster] where [SelectionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [SelectionDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and SelectionFrom='Warehouse 2' and SelectionStatus ='Approved'")
        ElseIf ComboBoxPurchaseOrderFrom.Text = "Warehouse 3" Then
            SearchR.PassQuery("select [SelectionNumber],SelectionFrom,[SelectionDate],[SelectionPreparedBy],[SelectionStatus],[SelectionApprovedBy] from [scm_SupplierSelectionMaster] where [SelectionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [SelectionDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and SelectionFrom='Warehouse 3' and SelectionStatus ='Approved'")
        Else
            SearchR.PassQuery("select [SelectionNumber],SelectionFrom,[SelectionDate],[SelectionPreparedBy],[SelectionStatus],[SelectionApprovedBy] from [scm_SupplierSelectionMaster] where [SelectionDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [SelectionDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "' and SelectionFrom='Central' and SelectionStatus ='Approved'")

        End If
    End Sub
    Private Sub TextBoxItemSelectionNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSupplierSelectionNo.TextChanged
        ' Every change of the selection number, including clearing it, resets the form and loads
        ' the records for the new value.
        ClearForm()
        ShowExistingRecords(TextBoxSupplierSelectionNo.Text)
    End Sub
    Private Sub ButtonSearch1_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearch1.GotFocus
        ' Without a pick from the search the selection number is left as it is. Appending "#"
        ' makes Split always return at least one element; the first field is the selection number.
        If gSearchValue = "" Then Exit Sub
        gSearchValue = gSearchValue & "#"
        TextBoxSupplierSelectionNo.Text = gSearchValue.Split("#"c)(0)
        ' Setting the text above already fired TextBoxItemSelectionNo_TextChanged, so the form was
        ' reloaded before this reset; clearing gSearchValue keeps a later focus from reloading the
        ' same pick.
        gSearchValue = ""
        If TextBoxSupplierSelectionNo.Text <> "" Then
            TextBoxSupplierSelectionNo.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Copies the current DataGridView2 row into DataGridView1, either merged into an existing line
    ''' with the same item name or appended. If DataGridView2 has no current row, the null reference
    ''' is caught and shown as a message.
    ''' </summary>
    Private Sub AddItem()
        Try
            Dim intCurrentRow As Integer = Me.DataGridView2.CurrentRow.Index

            If intCurrentRow < 0 Then
                Return
            End If

            If Me.DataGridView2.Item("ItemName1", intCurrentRow).Value <> "" And Val(Me.DataGridView2.Item("OrderQuantity1", intCurrentRow).Value) > 0 Then

                ' The loop bound is fixed on entry, so the last row checked is the new-entry row;
                ' reaching it without a match adds the line there.
                For RowCounter As Integer = 0 To Me.DataGridView1.Rows.Count - 1
                    If Me.DataGridView1.Item("ItemName", RowCounter).Value = Me.DataGridView2.Item("ItemName1", intCurrentRow).Value Then
                        ' Merging keeps one line per item name. Selection numbers are chained with
                        ' "#" and PR_Qty is added, so "S1" with quantity 5 plus S2 with PR_Qty 3
                        ' becomes "S1#S2" with 8. The quantity added is PR_Qty, while the check
                        ' above uses OrderQuantity1.
                        Me.DataGridView1.Item("Selection", RowCounter).Value = Me.DataGridView1.Item("Selection", RowCounter).Value & "#" & Me.DataGridView2.Item("Selection1", intCurrentRow).Value
                        Me.DataGridView1.Item("OrderQuantity", RowCounter).Value = Val(Me.DataGridView2.Item("PR_Qty", intCurrentRow).Value) + Me.DataGridView1.Item("OrderQuantity", RowCounter).Value
                        Exit For
                    ElseIf RowCounter = Me.DataGridView1.Rows.Count - 1 Then
                        ' Rows.Add inserts in front of the new-entry row, so index RowCounter now
                        ' holds the added line. Filling OrderQuantity and ItemUnitPrice raises
                        ' CellValueChanged, which recomputes the line total when frmshown is 1.
                        DataGridView1.Rows.Add()
                        Me.DataGridView1.Item("SN", RowCounter).Value = RowCounter + 1
                        Me.DataGridView1.Item("Selection", RowCounter).Value = Me.DataGridView2.Item("Selection1", intCurrentRow).Value
                        Me.DataGridView1.Item("InventoryCode", RowCounter).Value = Me.DataGridView2.Item("InventoryCode1", intCurrentRow).Value
                        Me.DataGridView1.Item("ItemName", RowCounter).Value = Me.DataGridView2.Item("ItemName1", intCurrentRow).Value
                        Me.DataGridView1.Item("ItemCategory", RowCounter).Value = Me.DataGridView2.Item("ItemCategory1", intCurrentRow).Value
                        Me.DataGridView1.Item("ItemThickness", RowCounter).Value = Me.DataGridView2.Item("ItemThickness1", intCurrentRow).Value
                        Me.DataGridView1.Item("OrderQuantity", RowCounter).Value = Me.DataGridView2.Item("PR_Qty", intCurrentRow).Value
                        Me.DataGridView1.Item("StockQuantity", RowCounter).Value = Me.DataGridView2.Item("StockQuantity1", intCurrentRow).Value
                        Me.DataGridView1.Item("OrderWeight", RowCounter).Value = Me.DataGridView2.Item("OrderWeight1", intCurrentRow).Value
                        Me.DataGridView1.Item("OrderSize", RowCounter).Value = Me.DataGridView2.Item("OrderSize1", intCurrentRow).Value

                        Me.DataGridView1.Item("StockWeight", RowCounter).Value = Me.DataGridView2.Item("StockWeight1", intCurrentRow).Value
                        Me.DataGridView1.Item("StockSize", RowCounter).Value = Me.DataGridView2.Item("StockSize1", intCurrentRow).Value

                        Me.DataGridView1.Item("ItemUnitPrice", RowCounter).Value = Me.DataGridView2.Item("UnitPrice", intCurrentRow).Value
                        Me.DataGridView1.Item("LastPurchaseRate", RowCounter).Value = Me.DataGridView2.Item("LastPRate", intCurrentRow).Value
                        ' The delivery date defaults to today.
                        Me.DataGridView1.Item("DeliveryDate", RowCounter).Value = Now.Date
                    End If

                Next
                ' The supplier combo takes the supplier of the row just added, replacing any
                ' earlier choice.
                Me.ComboBoxSupplier.Text = Me.DataGridView2.Item("Supplier", intCurrentRow).Value
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try


    End Sub

    Private Sub ButtonAddItems_Click(sender As Object, e As EventArgs) Handles ButtonAddItems.Click
        AddItem()

    End Sub

    Private Sub ButtonClearItems_Click(sender As Object, e As EventArgs) Handles ButtonClearItems.Click
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub ComboBoxSelectionFrom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPurchaseOrderFrom.SelectedIndexChanged
        ' Clearing the selection number fires its TextChanged handler, which clears the form, so
        ' lines from a selection for another source do not remain.
        Me.TextBoxSupplierSelectionNo.Text = ""
    End Sub

    Private Sub DateTimePickerDateFrom_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerDateFrom.ValueChanged
        ' This is the same reset as for a source change, since a new date range drops the picked
        ' selection.
        Me.TextBoxSupplierSelectionNo.Text = ""
    End Sub

    Private Sub DateTimePickerDateTo_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerDateTo.ValueChanged
        Me.TextBoxSupplierSelectionNo.Text = ""
    End Sub

    Private Sub DataGridView1_MultiSelectChanged(sender As Object, e As EventArgs) Handles DataGridView1.MultiSelectChanged

    End Sub
End Class
