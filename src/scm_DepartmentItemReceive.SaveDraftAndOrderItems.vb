' Records a department's receipt of items as an editable draft and fills the item grid from
' product searches, item codes or requisition orders. The draft is written to a master draft row
' and one detail draft row per grid item, all in one batched OleDb command whose positional
' parameters must be added in the same order as the placeholders in the concatenated SQL. The last
' grid row is treated as the new-row placeholder, so item loops stop one row short of Rows.Count.
' Picks from the general search form come back through the shared gSearchValue string, which the
' GotFocus handlers split on "#" and then clear. The form-level cmd, da, ds and SqlText are reused
' by several methods, so each one sets them again before use.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_DepartmentItemReceive
    Inherits Form

    ''' <summary>
    ''' A count of 1 means only the trailing new-row placeholder is left, so there is no item to
    ''' remove. The placeholder itself is never removed, because DataGridView refuses to delete an
    ''' uncommitted new row.
    ''' </summary>
    Private Sub LabelRemoveItem_Click(sender As Object, e As EventArgs)
        If DataGridView1.Rows.Count = 1 Then
            Exit Sub
        End If
        If DataGridView1.CurrentRow IsNot Nothing AndAlso Not DataGridView1.CurrentRow.IsNewRow Then
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        End If
    End Sub

    Private Sub CheckBoxIncludeDefaultVAT_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxIncludeDefaultVAT.CheckedChanged
        VatModification()
    End Sub

    ''' <summary>
    ''' Totals are recomputed through the same routine as the VAT checkbox, so adding a row
    ''' refreshes them.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs)
        VatModification()
    End Sub

    Private Sub ButtonSaveDraft_Click(sender As Object, e As EventArgs) Handles ButtonSaveDraft.Click
        Dim GRN, SQL As String
        Dim MasterList As String = ""
        Dim DetailList As String = ""
        Dim cash As String = ""
        Dim Entry_On As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")
        Dim I As Integer
        ' Totals are refreshed before any parameter is read, because the master row stores
        ' TotalTradePrice, TotalVAT and the other totals as they stand here.
        VatModification()

        Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
        RegisterMicrosoftVisualStudio.SingleQuoteReplace(Me)

        If NotValidData() Then
            Exit Sub
        End If

        ' If a saved master row already has this challan number, the save is refused. Only a final
        ' receipt blocks it. An existing draft is handled below as an edit.
        If GetSingleData("scm_DepartmentItemReceiveMaster", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from scm_DepartmentItemReceiveMaster WHERE CHALLAN_NUMBER='" & Replace(TextBoxInvoiceNumber.Text.Trim, "'", "''") & "'") <> "" Then
            MessageBox.Show("This invoice already saved. It can not be saved as draft.", belnelor)
            Exit Sub
        End If
        ' With a blank invoice number the draft lookup is skipped, so cash stays "" and the insert
        ' path runs.
        If TextBoxInvoiceNumber.Text.Trim <> "" Then
            cash = GetSingleData("scm_DepartmentItemReceiveMasterDraft", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from scm_DepartmentItemReceiveMasterDraft WHERE CHALLAN_NUMBER='" & Replace(TextBoxInvoiceNumber.Text.Trim, "'", "''") & "'")
        End If
        ' An empty cash means no draft exists yet, so a new master and new details are inserted.
        ' Otherwise the existing draft is rewritten in place.
        If cash = "" Then
            ' Entry_On comes from the server's getdate() and TotalChallanCash is fixed at '0', so
            ' neither takes a parameter. That leaves 19 placeholders, matched in order by the 19
            ' calls below.
            MasterList = "INSERT INTO scm_DepartmentItemReceiveMasterDraft ([CHALLAN_NUMBER],[ReceiveFrom],[RECEIVE_DATE],[ORDER_REF_NUMBER],[RECEIVED_BY],[REMARKS],[ENTRY_BY]," &
                    "[TotalTradePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[GRN],[Entry_On],[TotalChallanCash],[TotalSalePrice],[InvoiceType],[InvoiceDueDate],[ReceiveAt]) " &
                    "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,getdate(),'0',?,?,?,?);"
            AddTextParameter(cmd, TextBoxInvoiceNumber.Text.Trim)
            AddTextParameter(cmd, ComboBoxReceiveFrom.Text)
            ' The receive timestamp joins the date picker's date with the time picker's time as
            ' text, then parses it back with CDate. This relies on the current culture reading its
            ' own date and time format.
            AddTextParameter(cmd, CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString()))
            AddTextParameter(cmd, TextBoxOrderNo.Text)
            AddTextParameter(cmd, TextBoxReceivedBy.Text)
            AddTextParameter(cmd, TextBoxRemarks.Text)
            AddTextParameter(cmd, UserName)
            AddTextParameter(cmd, TotalTradePrice)
            AddTextParameter(cmd, TotalVAT)
            AddTextParameter(cmd, LessDiscountAmount)
            AddTextParameter(cmd, NetInvoiceAmount)
            AddTextParameter(cmd, AdjustmentAmount)
            ' These boxes must hold numeric text. CDbl raises an exception for blank or
            ' non-numeric text, and that happens before anything is sent.
            AddTextParameter(cmd, CDbl(TextBoxTotalVATModified.Text))
            AddTextParameter(cmd, CDbl(TextBoxNetInvoiceAmountModified.Text))
            ' A blank GRN box takes a generated number from getGRN(). IIf evaluates both branches,
            ' so getGRN() runs even when the box already has text.
            AddTextParameter(cmd, IIf(TextBoxGRN.Text.Trim = "", getGRN(), TextBoxGRN.Text))
            AddTextParameter(cmd, TotalInventorySalePrice)
            AddTextParameter(cmd, ComboBoxInvoiceType.Text)
            AddTextParameter(cmd, DateTimePickerDueDate.Value.Date)
            AddTextParameter(cmd, TextBoxReceiveAt.Text)

            ' Fewer than two rows means the grid holds only the placeholder. The parameters
            ' already added are discarded along with the command.
            If DataGridView1.Rows.Count < 2 Then
                MessageBox.Show("Select Item")
                Exit Sub
            Else
                If MessageBox.Show("Are you sure to save as Draft? Next time you can edit.", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            For I = 0 To DataGridView1.Rows.Count - 2

                ' Each row appends one INSERT and exactly ten parameters, so placeholders and
                ' values stay in step. The trimmed invoice number ties each detail row to its
                ' master.
                DetailList = DetailList & "INSERT INTO [scm_DepartmentItemReceiveDraft]([PRODUCT_CODE],[CHALLAN_NUMBER],[QUANTITY],[WEIGHT],[SIZE],[PRICE],[VAT],[BATCH]," &
                                                          "[ExpireDate],[SLNo]) VALUES(?,?,?,?,?,?,?,?,?,?);"
                AddTextParameter(cmd, DataGridView1.Item("ProductCode", I).Value)
                AddTextParameter(cmd, TextBoxInvoiceNumber.Text.Trim)
                ' Val turns blank text into 0 and reads only leading digits, so "12kg" is stored
                ' as 12.
                AddTextParameter(cmd, Val(DataGridView1.Item("Qty", I).Value))
                AddTextParameter(cmd, Val(DataGridView1.Item("dgvWeight", I).Value))
                AddTextParameter(cmd, Val(DataGridView1.Item("dgvSize", I).Value))
                AddTextParameter(cmd, DataGridView1.Item("UnitPrice", I).Value)
                AddTextParameter(cmd, DataGridView1.Item("UnitVAT", I).Value)
                AddTextParameter(cmd, DataGridView1.Item("Batch", I).Value)
                AddTextParameter(cmd, DataGridView1.Item("ExpireDate", I).Value)
                AddTextParameter(cmd, DataGridView1.Item("SN", I).Value)

            Next
        Else
            If MessageBox.Show("Do you want to edit the draft?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                Exit Sub
            Else
                ' Editing deletes every detail row of this challan, updates the master, then
                ' re-inserts the current grid rows. The stored draft ends up matching the grid
                ' exactly, including any rows removed from it. The parameter order is the delete's
                ' one value, then the update's nineteen, then ten per row.
                MasterList = "Delete from [scm_DepartmentItemReceiveDraft] where CHALLAN_NUMBER=?;"
                AddTextParameter(cmd, TextBoxInvoiceNumber.Text.Trim)
                ' CHALLAN_NUMBER and Entry_On are left unchanged. GRN takes the box text as it is,
                ' with no getGRN fallback as on insert.
                MasterList = MasterList & "UPDATE scm_DepartmentItemReceiveMasterDraft SET [RECEIVE_DATE]=?,[ORDER_REF_NUMBER]=?,[RECEIVED_BY]=?,[REMARKS]=?,[ENTRY_BY]=?,[TotalTradePrice]=?,[TotalSalePrice]=?,[TotalVAT]=?,[LessDiscountAmount]=?,[NetInvoiceAmount]=?,[AdjustmentAmount]=?,TotalVATModified=?,NetInvoiceAmountModified=?,GRN=?,TotalChallanCash='0',[ReceiveFrom]=?,[InvoiceType]=?,[InvoiceDueDate]=?,[ReceiveAt]=? WHERE [CHALLAN_NUMBER]=?;"
                AddTextParameter(cmd, CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString()))
                AddTextParameter(cmd, TextBoxOrderNo.Text)
                AddTextParameter(cmd, TextBoxReceivedBy.Text)
                AddTextParameter(cmd, TextBoxRemarks.Text)
                AddTextParameter(cmd, UserName)
                AddTextParameter(cmd, TotalTradePrice)
                AddTextParameter(cmd, TotalInventorySalePrice)
                AddTextParameter(cmd, TotalVAT)
                AddTextParameter(cmd, LessDiscountAmount)
                AddTextParameter(cmd, NetInvoiceAmount)
                AddTextParameter(cmd, AdjustmentAmount)
                AddTextParameter(cmd, CDbl(TextBoxTotalVATModified.Text))
                AddTextParameter(cmd, CDbl(TextBoxNetInvoiceAmountModified.Text))
                AddTextParameter(cmd, TextBoxGRN.Text)
                AddTextParameter(cmd, ComboBoxReceiveFrom.Text)
                AddTextParameter(cmd, ComboBoxInvoiceType.Text)
                AddTextParameter(cmd, DateTimePickerDueDate.Value.Date)
                AddTextParameter(cmd, TextBoxReceiveAt.Text)
                ' This last master value fills the update's WHERE [CHALLAN_NUMBER]=? placeholder.
                AddTextParameter(cmd, TextBoxInvoiceNumber.Text.Trim)

                For I = 0 To DataGridView1.Rows.Count - 2

                    DetailList = DetailList & "INSERT INTO [scm_DepartmentItemReceiveDraft]([PRODUCT_CODE],[CHALLAN_NUMBER],[QUANTITY],[WEIGHT],[SIZE],[PRICE],[VAT],[BATCH]," &
                                                          "[ExpireDate],[SLNo]) VALUES(?,?,?,?,?,?,?,?,?,?); "
                    AddTextParameter(cmd, DataGridView1.Item("ProductCode", I).Value)
                    AddTextParameter(cmd, TextBoxInvoiceNumber.Text.Trim)
                    AddTextParameter(cmd, Val(DataGridView1.Item("Qty", I).Value))
                    AddTextParameter(cmd, Val(DataGridView1.Item("dgvWeight", I).Value))
                    AddTextParameter(cmd, Val(DataGridView1.Item("dgvSize", I).Value))
                    AddTextParameter(cmd, DataGridView1.Item("UnitPrice", I).Value)
                    AddTextParameter(cmd, DataGridView1.Item("UnitVAT", I).Value)
                    AddTextParameter(cmd, DataGridView1.Item("Batch", I).Value)
                    AddTextParameter(cmd, DataGridView1.Item("ExpireDate", I).Value)
                    AddTextParameter(cmd, DataGridView1.Item("SN", I).Value)

                Next

            End If
        End If

        cmd.CommandType = CommandType.Text
        ' MasterList must come first because its parameters were added first. The whole script
        ' runs as one batch in a single ExecuteNonQuery.
        cmd.CommandText = MasterList & DetailList & SQL
        Conn.Open()
        Try
            ' On failure the message is shown, the connection is closed and the form is left as it
            ' was, so the user can correct the input and retry.
            I = cmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' The grid and invoice number are kept. Saving again with a non-blank invoice number
        ' therefore finds this draft and takes the edit path.
        DateTimePickerDeliveryDate.Value = Now
        DateTimePickerDeliveryTime.Value = Now
        LabelSaveAs.Text = "Draft"
        MessageBox.Show("Draft saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ComboBoxReceiveFrom.Focus()
    End Sub

    ''' <summary>
    ''' Every value is sent as text: "" &amp; value turns Nothing into "" and formats numbers and
    ''' dates in the current culture. OleDb binds by position and ignores the "?" name, so the call
    ''' order alone decides which placeholder gets which value.
    ''' </summary>
    Private Shared Sub AddTextParameter(command As OleDbCommand, value As Object)
        command.Parameters.AddWithValue("?", "" & value)
    End Sub

    Private Sub CheckBoxAutoVatP_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoVatP.CheckedChanged
        ' The VAT percent box is editable only while automatic VAT is checked.
        TextBoxVATPercent.Enabled = CheckBoxAutoVatP.Checked
    End Sub

    ''' <summary>
    ''' The product is added once: if a row already shows the same name, nothing happens. The new
    ''' row's index is Count - 1, the placeholder's position, because Rows.Add inserts just above
    ''' the placeholder. For example, two items plus the placeholder give index 2 and SN 3. Only the
    ''' first match in RECEIVINGPRODUCT is used. When there is no match nothing is added, but the
    ''' product combo is still hidden.
    ''' </summary>
    Private Sub setProductFromSearch(ProductName As String)
        Dim I As Integer
        Try
            For I = 0 To DataGridView1.Rows.Count - 1
                If (DataGridView1.Item("dgvProductName", I).Value = ProductName) Then
                    Exit Sub
                End If
            Next
            DatagridProductNameRow = DataGridView1.Rows.Count - 1
            ' Quotes are doubled because DataTable.Select parses the filter as an expression with
            ' single-quoted strings.
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Name='" & Replace(ProductName, "'", "''") & "'")
            If foundRows.Length > 0 Then
                DataGridView1.Rows.Add()
                DataGridView1.Item("SN", DatagridProductNameRow).Value = DatagridProductNameRow + 1
                DataGridView1.Item("ProductCode", DatagridProductNameRow).Value = foundRows(0)("Product_Code")
                DataGridView1.Item("dgvProductName", DatagridProductNameRow).Value = foundRows(0)("Product_Name")
                DataGridView1.Item("ProductCode", DatagridProductNameRow).Value = foundRows(0)("Product_Code")
                DataGridView1.Item("ItemThickness", DatagridProductNameRow).Value = foundRows(0)("ItemThickness")
                DataGridView1.Item("ItemCategory", DatagridProductNameRow).Value = foundRows(0)("ItemCategory")
                DataGridView1.Item("ItemGrade", DatagridProductNameRow).Value = foundRows(0)("ItemGrade")
                DataGridView1.Item("Stock", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_STOCK_IN_HAND")
                DataGridView1.Item("UnitPrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_UNIT_COST")
                ' The product's default VAT is applied only while IncludeDefaultVAT is checked.
                ' Otherwise the VAT percent starts at 0.
                DataGridView1.Item("UnitVATP", DatagridProductNameRow).Value = IIf(CheckBoxIncludeDefaultVAT.Checked, foundRows(0)("PRODUCT_VAT"), 0)
                DataGridView1.Item("UnitSalePrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_SALES_PRICE")
                ' New rows default to an expiry one year from today.
                DataGridView1.Item("ExpireDate", DatagridProductNameRow).Value = DateAdd(DateInterval.Year, 1, Now.Date)
                ' A fresh row's Batch is Nothing, which VB compares equal to "". With AutoBatch
                ' checked, every newly added row therefore gets an automatic batch.
                If CheckBoxAutoBatch.Checked And DataGridView1.Item("Batch", DatagridProductNameRow).Value = "" Then
                    DataGridView1.Item("Batch", DatagridProductNameRow).Value = getAutoBatch(foundRows(0)("Product_Code"))
                End If
            End If
            ComboBoxProductName.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub TextBoxItemCodeS_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The code is matched exactly in scm_Items, and the item is then added by name. It appears
    ''' only if that name is also in RECEIVINGPRODUCT. The box is cleared only after a match.
    ''' </summary>
    Private Sub TextBoxItemCodes_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCodeS.KeyUp
        If e.KeyCode = Keys.Enter Then
            Dim ItemName As String = GetSingleData("ItemCode", "ItemName", "select top 1 ItemName from scm_Items where ItemCode='" & Replace(TextBoxItemCodeS.Text, "'", "''") & "'")
            If ItemName = "" Then
                MessageBox.Show("Item did not found.", belnelor)
                Exit Sub
            Else
                setProductFromSearch(ItemName)
                TextBoxItemCodeS.Text = ""
            End If
        End If
    End Sub

    Private Sub ButtonDraftList_Click(sender As Object, e As EventArgs) Handles ButtonDraftList.Click
        ' The product list is reloaded only when the grid holds no items, so rows already entered
        ' are not disturbed.
        If DataGridView1.Rows.Count <= 1 Then
            FillProductList()
        End If

        Dim FGS As FormGeneralSearch = New FormGeneralSearch()
        ' gSearchValue is cleared first so that ButtonDraftList_GotFocus cannot apply a value left
        ' from an earlier search.
        gSearchValue = ""
        SqlText = "select [CHALLAN_NUMBER],ReceiveFrom,[RECEIVE_DATE],[ORDER_REF_NUMBER],[RECEIVED_BY],[REMARKS],[ENTRY_BY]," &
                    "[TotalTradePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[GRN],[Entry_On],[TotalChallanCash],[TotalSalePrice],[InvoiceType],[InvoiceDueDate] from scm_DepartmentItemReceiveMasterDraft"

        FGS.Text = "Draft_List_" & Now.ToString
        FGS.ComboBoxNoofColumns.Text = 7
        FGS.PassQuery(SqlText)
    End Sub

    Private Sub ButtonDraftList_GotFocus(sender As Object, e As EventArgs) Handles ButtonDraftList.GotFocus
        ' With nothing chosen, the values already entered are kept. Appending "#" guarantees at
        ' least two parts, so index 1 exists even when only one value was chosen. For example,
        ' "INV7#Store" becomes "INV7#Store#", giving invoice "INV7" and source "Store". The order
        ' matches the first two selected columns, CHALLAN_NUMBER then ReceiveFrom.
        If gSearchValue = "" Then Exit Sub
        gSearchValue &= "#"
        ComboBoxReceiveFrom.Text = gSearchValue.Split("#")(1)
        TextBoxInvoiceNumber.Text = gSearchValue.Split("#")(0)

        ' Clearing the value stops a later focus from applying the same pick again.
        gSearchValue = ""
    End Sub

    Private Sub TextBoxGRN_TextChanged(sender As Object, e As EventArgs) Handles TextBoxGRN.TextChanged

    End Sub

    ''' <summary>
    ''' Every key release, including each typed character, reruns the query and rebuilds the grid.
    ''' Items already entered are replaced each time.
    ''' </summary>
    Private Sub TextBoxOrderNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxOrderNo.KeyUp
        LoadOrderItems()
    End Sub

    ''' <summary>
    ''' The requisition's detail lines, joined to their scm_Items rows, are loaded into a cleared
    ''' grid in SN order. The LEFT join keeps a line whose InventoryCode has no item, but its
    ''' ItemCode, name and cost come back null. Unit VAT, sale price, batch and expiry are not
    ''' filled here, unlike setProductFromSearch.
    ''' </summary>
    Private Sub LoadOrderItems()
        Try
            SqlText = "select m.*, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, scm_Items.* from [scm_ItemRequisitionMaster] m inner join [scm_ItemRequisitionDetails] d on m.[RequisitionNumber]=d.[RequisitionNumber] LEFT OUTER JOIN scm_Items ON d.InventoryCode = scm_Items.ItemCode Where m.[RequisitionNumber]=? Order by SN"

            cmd = New OleDbCommand(SqlText, Conn)
            ' The "@RequisitionNumber" name is ignored. The value binds to the single ? by
            ' position.
            cmd.Parameters.AddWithValue("@RequisitionNumber", TextBoxOrderNo.Text)
            da.SelectCommand = cmd
            ' The table is cleared first because Fill would otherwise append to rows from the
            ' previous order.
            If Not ds.Tables("ExistingInvoiceRecords") Is Nothing Then
                ds.Tables("ExistingInvoiceRecords").Clear()
            End If
            da.Fill(ds, "ExistingInvoiceRecords")

            ' The grid is cleared before the row check, so an unknown number leaves it empty.
            DataGridView1.Rows.Clear()
            If (ds.Tables("ExistingInvoiceRecords").Rows.Count > 0) Then

                With ds.Tables("ExistingInvoiceRecords")

                    ' J starts at 0 on the cleared grid, so each Rows.Add lands at index J, just
                    ' above the placeholder.
                    Dim J As Integer = 0
                    For i As Integer = 0 To ds.Tables("ExistingInvoiceRecords").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("SN", J).Value = J + 1
                        DataGridView1.Item("ProductCode", J).Value = .Rows(i)("ItemCode")
                        DataGridView1.Item("ItemThickness", J).Value = .Rows(i)("ItemThickness")
                        DataGridView1.Item("ItemCategory", J).Value = .Rows(i)("ItemCategory")
                        DataGridView1.Item("ItemGrade", J).Value = .Rows(i)("ItemGrade")
                        DataGridView1.Item("dgvProductName", J).Value = .Rows(i)("ItemName")
                        DataGridView1.Item("Qty", J).Value = .Rows(i)("OrderQuantity")
                        DataGridView1.Item("dgvWeight", J).Value = .Rows(i)("OrderWeight")
                        DataGridView1.Item("dgvSize", J).Value = .Rows(i)("OrderSize")
                        DataGridView1.Item("UnitPrice", J).Value = .Rows(i)("ItemUnitCost")
                        DataGridView1.Item("Stock", J).Value = .Rows(i)("ItemStockInHand")

                        J += 1
                    Next
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonSearch_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearch.GotFocus
        If gSearchValue = "" Then Exit Sub
        gSearchValue &= "#"
        ' Only the first "#" field, the order number, is used. Setting the text raises no KeyUp,
        ' so the items load once a key is released in the order box.
        TextBoxOrderNo.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
        If TextBoxOrderNo.Text <> "" Then TextBoxOrderNo.Focus()
    End Sub
    ''' <summary>
    ''' The next batch number: one more than this item's receipts in the current year, as
    ''' StockOutProductTransfer works it out for products.
    ''' </summary>
    Private Function getAutoBatch(ByVal pID As String) As String
        ' The batch is this product's count of scm_ItemReceive rows received in the current year,
        ' plus one. For example, four rows this year give batch "5". Draft rows are not counted,
        ' so saving drafts does not advance the number.
        SqlText = "select count(Product_Code)+1 as Batch from scm_ItemReceive Where year(Receive_Date)=year(getdate()) and Product_Code='" & Replace(pID, "'", "''") & "'"
        Return GetSingleData("scm_ItemReceive", "Batch", SqlText)
    End Function

End Class
