' Maintains the scm_Items records through a form. A query from the item-code box, the show-all
' button or a save is run by LoadDataP into the DataSet table "scmItems" and copied row by row
' into the unbound grid. The grid's current row is then copied into the edit fields, and a second
' query pulls that item's scm_ItemsDetail row. Most reloads happen indirectly, by assigning
' TextBoxItemCode.Text, whose TextChanged handler picks the query. The command, adapter, DataSet
' and connection fields are shared by the loads here, and saving writes the item and its details
' row in one parameterized batch.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Class scm_Items
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the given SELECT, rebuilds the grid from its rows and refreshes the edit fields. The
    ''' query must return every column named below, because each cell is read by column name and a
    ''' missing one throws.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to an existing table, so the old rows are cleared first. Without this,
        ' the rows of earlier loads would stay and be copied into the grid again.
        If Not ds.Tables("scmItems") Is Nothing Then
            ds.Tables("scmItems").Clear()
        End If
        da.Fill(ds, "scmItems")

        ' The grid has no data source; it is emptied and filled by hand, so the grid row index p
        ' always matches the table row index p.
        DataGridView1.Rows.Clear()

        With ds.Tables("scmItems")
            For p = 0 To .Rows.Count - 1
                Me.DataGridView1.Rows.Add()
                Me.DataGridView1.Item("ItemCode", p).Value = .Rows(p)("ItemCode")
                Me.DataGridView1.Item("ItemName", p).Value = .Rows(p)("ItemName")
                Me.DataGridView1.Item("ItemNameDisplay", p).Value = .Rows(p)("ItemNameDisplay")
                Me.DataGridView1.Item("ItemDescription", p).Value = .Rows(p)("ItemDescription")
                Me.DataGridView1.Item("ItemType", p).Value = .Rows(p)("ItemType")

                Me.DataGridView1.Item("ItemCategory", p).Value = .Rows(p)("ItemCategory")
                Me.DataGridView1.Item("ItemStyle", p).Value = .Rows(p)("ItemStyle")
                Me.DataGridView1.Item("ItemThickness", p).Value = .Rows(p)("ItemThickness")
                Me.DataGridView1.Item("ItemUnit", p).Value = .Rows(p)("ItemUnit")
                Me.DataGridView1.Item("ItemUnitCost", p).Value = .Rows(p)("ItemUnitCost")

                Me.DataGridView1.Item("ItemUnitVatP", p).Value = .Rows(p)("ItemUnitVatP")
                Me.DataGridView1.Item("ItemSalesPrice", p).Value = .Rows(p)("ItemSalesPrice")
                Me.DataGridView1.Item("ItemActive", p).Value = .Rows(p)("ItemActive")
                Me.DataGridView1.Item("ItemSupplier", p).Value = .Rows(p)("ItemSupplier")
                Me.DataGridView1.Item("ItemBeginingStock", p).Value = .Rows(p)("ItemBeginingStock")

                Me.DataGridView1.Item("ItemBeginingStockWarehouse2", p).Value = .Rows(p)("ItemBeginingStockWarehouse2")
                Me.DataGridView1.Item("ItemBeginingStockWarehouse3", p).Value = .Rows(p)("ItemBeginingStockWarehouse3")
                Me.DataGridView1.Item("ItemBeginingWeight", p).Value = .Rows(p)("ItemBeginingWeight")
                Me.DataGridView1.Item("ItemBeginingWeightWarehouse2", p).Value = .Rows(p)("ItemBeginingWeightWarehouse2")
                Me.DataGridView1.Item("ItemBeginingWeightWarehouse3", p).Value = .Rows(p)("ItemBeginingWeightWarehouse3")

                Me.DataGridView1.Item("ItemBeginingSize", p).Value = .Rows(p)("ItemBeginingSize")
                Me.DataGridView1.Item("ItemBeginingSizeWarehouse2", p).Value = .Rows(p)("ItemBeginingSizeWarehouse2")
                Me.DataGridView1.Item("ItemBeginingSizeWarehouse3", p).Value = .Rows(p)("ItemBeginingSizeWarehouse3")
                Me.DataGridView1.Item("ItemWarehouse", p).Value = .Rows(p)("ItemWarehouse")
                Me.DataGridView1.Item("ItemDepartment", p).Value = .Rows(p)("ItemDepartment")

                Me.DataGridView1.Item("ItemGrade", p).Value = .Rows(p)("ItemGrade")
                Me.DataGridView1.Item("ItemCostCalculationType", p).Value = .Rows(p)("ItemCostCalculationType")

                Me.DataGridView1.Item("ItemTotalUnitCost", p).Value = .Rows(p)("ItemTotalUnitCost")
                Me.DataGridView1.Item("ItemChartofAccounts", p).Value = .Rows(p)("ItemChartofAccounts")
                Me.DataGridView1.Item("ItemBeginingPrice", p).Value = .Rows(p)("ItemBeginingPrice")

            Next
        End With
        ' The fields are blanked first, so an empty result leaves a clear form. With at least one
        ' row, the grid's current row is copied back into the fields.
        clearall()
        If ds.Tables("scmItems").Rows.Count > 0 Then
            LoadDataFromGrid()
        End If

    End Sub
    ''' <summary>
    ''' Loads the single details row for the code. Quotes are doubled so a code such as AB'1 becomes
    ''' 'AB''1' inside the SQL literal. Only the first returned row is used.
    ''' </summary>
    Private Sub LoadItemDetails(ByVal ItemCode As String)
        ' ================================================== ITEM DETAILS FROM ITEM DETAILS TABLE================================================== 
        SqlText = "SELECT [ItemCode],[ItemSubType],[ItemColor],[ItemBrand],[ItemModel],[ItemSize],[ItemLocation],[ItemCount],[ItemAccountsGroup],[ItemSourceType],[ReOrderLevel1],[ReOrderLevel2],[ItemGroup],[ItemSubGroup],[ItemSerialNo],[ItemManufacturer],[ItemOrigin],[ItemLength],[ItemLengthType],[ItemWidth],[ItemWidthType],[ItemHeight],[ItemHeightType],[ItemWeight],[ItemWeightType] FROM [scm_ItemsDetail] Where ItemCode='" & Replace(ItemCode, "'", "''") & "'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not ds.Tables("ItemDetails") Is Nothing Then
            ds.Tables("ItemDetails").Clear()
        End If
        da.Fill(ds, "ItemDetails")
        ' With no details row the method returns, and the detail fields keep whatever they held.
        ' When called through LoadDataP, they were already blanked by clearall.
        If ds.Tables("ItemDetails").Rows.Count = 0 Then
            Exit Sub
        End If
        ' ToString turns a DBNull column into an empty string, so a null detail shows as a blank
        ' field.
        With ds.Tables("ItemDetails").Rows(0)
            ComboBoxItemSubType.Text = .Item("ItemSubType").ToString
            ComboBoxItemColor.Text = .Item("ItemColor").ToString
            ComboBoxItemBrand.Text = .Item("ItemBrand").ToString
            ComboBoxItemModel.Text = .Item("ItemModel").ToString
            ComboBoxItemSize.Text = .Item("ItemSize").ToString
            ComboBoxItemLocation.Text = .Item("ItemLocation").ToString
            ComboBoxItemCount.Text = .Item("ItemCount").ToString
            ComboBoxItemAccountsGroup.Text = .Item("ItemAccountsGroup").ToString
            ComboBoxItemSourceType.Text = .Item("ItemSourceType").ToString
            TextBoxReOrderLevel1.Text = .Item("ReOrderLevel1").ToString
            TextBoxReOrderLevel2.Text = .Item("ReOrderLevel2").ToString
            ComboBoxItemGroup.Text = .Item("ItemGroup").ToString
            ComboBoxItemSubGroup.Text = .Item("ItemSubGroup").ToString
            TextBoxItemSerialNo.Text = .Item("ItemSerialNo").ToString
            ComboBoxItemManufacturer.Text = .Item("ItemManufacturer").ToString
            ComboBoxItemOrigin.Text = .Item("ItemOrigin").ToString
            TextBoxItemLength.Text = .Item("ItemLength").ToString
            ComboBoxItemLengthType.Text = .Item("ItemLengthType").ToString
            TextBoxItemWidth.Text = .Item("ItemWidth").ToString
            ComboBoxItemWidthType.Text = .Item("ItemWidthType").ToString
            TextBoxItemHeight.Text = .Item("ItemHeight").ToString
            ComboBoxItemHeightType.Text = .Item("ItemHeightType").ToString
            TextBoxItemWeight.Text = .Item("ItemWeight").ToString
            ComboBoxItemWeightType.Text = .Item("ItemWeightType").ToString
        End With
    End Sub
    ''' <summary>
    ''' Copies the grid's current row into the item fields, then loads that item's details. It is
    ''' called only after the grid has been filled, so CurrentRow refers to a row from the latest
    ''' load.
    ''' </summary>
    Private Sub LoadDataFromGrid()

        Dim r As Integer = DataGridView1.CurrentRow.Index
        With DataGridView1
            Me.TextBoxItemName.Text = .Item("ItemName", r).Value
            Me.TextBoxItemNameDisplay.Text = .Item("ItemNameDisplay", r).Value
            Me.ComboBoxItemType.Text = .Item("ItemType", r).Value
            Me.TextBoxItemDescription.Text = .Item("ItemDescription", r).Value
            Me.ComboBoxItemCategory.Text = .Item("ItemCategory", r).Value
            Me.ComboBoxItemStyle.Text = .Item("ItemStyle", r).Value
            Me.ComboBoxItemThickness.Text = .Item("ItemThickness", r).Value
            Me.ComboBoxItemUnit.Text = .Item("ItemUnit", r).Value
            Me.TextBoxUnitCost.Text = .Item("ItemUnitCost", r).Value
            Me.TextBoxItemUnitVatP.Text = .Item("ItemUnitVatP", r).Value
            Me.TextBoxItemSalesPrice.Text = .Item("ItemSalesPrice", r).Value
            ' The grid value is converted to Boolean for the check box, so this column must hold a
            ' value that converts to True or False.
            Me.CheckBoxItemActive.Checked = .Item("ItemActive", r).Value
            Me.ComboBoxItemSupplier.Text = .Item("ItemSupplier", r).Value
            Me.TextBoxItemBeginingStock.Text = .Item("ItemBeginingStock", r).Value
            Me.TextBoxItemBeginingStockWarehouse2.Text = .Item("ItemBeginingStockWarehouse2", r).Value
            Me.TextBoxItemBeginingStockWarehouse3.Text = .Item("ItemBeginingStockWarehouse3", r).Value
            Me.TextBoxItemBeginingWeight.Text = .Item("ItemBeginingWeight", r).Value
            Me.TextBoxItemBeginingWeightWarehouse2.Text = .Item("ItemBeginingWeightWarehouse2", r).Value
            Me.TextBoxItemBeginingWeightWarehouse3.Text = .Item("ItemBeginingWeightWarehouse3", r).Value
            Me.TextBoxItemBeginingSize.Text = .Item("ItemBeginingSize", r).Value
            Me.TextBoxItemBeginingSizeWarehouse2.Text = .Item("ItemBeginingSizeWarehouse2", r).Value
            Me.TextBoxItemBeginingSizeWarehouse3.Text = .Item("ItemBeginingSizeWarehouse3", r).Value
            Me.ComboBoxItemWarehouse.Text = .Item("ItemWarehouse", r).Value
            Me.ComboBoxItemDepartment.Text = .Item("ItemDepartment", r).Value
            Me.ComboBoxItemGrade.Text = .Item("ItemGrade", r).Value
            Me.ComboBoxItemCostCalculationType.Text = .Item("ItemCostCalculationType", r).Value
            Me.TextBoxItemTotalUnitCost.Text = .Item("ItemTotalUnitCost", r).Value
            Me.ComboBoxItemChartofAccounts.Text = .Item("ItemChartofAccounts", r).Value
            Me.TextBoxItemBeginingPrice.Text = .Item("ItemBeginingPrice", r).Value
            '' ================================================== ITEM DETAILS FROM ITEM DETAILS TABLE================================================== 
            LoadItemDetails(.Item("ItemCode", r).Value.ToString)
        End With

    End Sub

    ''' <summary>
    ''' Every change to the code box reruns a query. An empty box lists all items; otherwise only
    ''' the row whose code equals the trimmed text is shown, so typing "A12" queries for "A", then
    ''' "A1", then "A12".
    ''' </summary>
    Private Sub txtCompanyTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxItemCode.TextChanged
        If TextBoxItemCode.Text = "" Then
            SqlText = "SELECT [ItemCode],[ItemName],[ItemNameDisplay],[ItemDescription],[ItemType],[ItemCategory],[ItemStyle],[ItemThickness],[ItemUnit],[ItemUnitCost],[ItemUnitVatP],[ItemSalesPrice],[ItemActive],[ItemSupplier],[ItemWarehouse],[ItemDepartment],[ItemGrade],[ItemCostCalculationType],[ItemTotalUnitCost],[ItemChartofAccounts],[ItemBeginingStock],[ItemBeginingStockWarehouse2],[ItemBeginingStockWarehouse3],[ItemBeginingWeight],[ItemBeginingWeightWarehouse2],[ItemBeginingWeightWarehouse3],[ItemBeginingSize],[ItemBeginingSizeWarehouse2],[ItemBeginingSizeWarehouse3],[ItemBeginingPrice] FROM [scm_Items]"
        Else
            ' Single quotes in the typed code are doubled so they stay inside the SQL string
            ' literal.
            SqlText = "SELECT [ItemCode],[ItemName],[ItemNameDisplay],[ItemDescription],[ItemType],[ItemCategory],[ItemStyle],[ItemThickness],[ItemUnit],[ItemUnitCost],[ItemUnitVatP],[ItemSalesPrice],[ItemActive],[ItemSupplier],[ItemWarehouse],[ItemDepartment],[ItemGrade],[ItemCostCalculationType],[ItemTotalUnitCost],[ItemChartofAccounts],[ItemBeginingStock],[ItemBeginingStockWarehouse2],[ItemBeginingStockWarehouse3],[ItemBeginingWeight],[ItemBeginingWeightWarehouse2],[ItemBeginingWeightWarehouse3],[ItemBeginingSize],[ItemBeginingSizeWarehouse2],[ItemBeginingSizeWarehouse3],[ItemBeginingPrice] FROM [scm_Items] WHERE ItemCode = '" & Replace(Trim(TextBoxItemCode.Text), "'", "''") & "'"
        End If
        LoadDataP(SqlText)


    End Sub

    ''' <summary>
    ''' Double-clicking a row header puts that row's code into the code box. Its TextChanged handler
    ''' then reloads the grid with just that item. A null code leaves the box unchanged.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        Dim dgCell As DataGridViewCell = DataGridView1.CurrentCell
        If IsDBNull(DataGridView1.Item("ItemCode", dgCell.RowIndex).Value) Then
        Else
            TextBoxItemCode.Text = DataGridView1.Item("ItemCode", dgCell.RowIndex).Value
        End If
    End Sub

    ''' <summary>
    ''' Turns the save button's text red while the pointer is over it; the MouseLeave handler below
    ''' sets it back to black.
    ''' </summary>
    Private Sub btnSave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub


    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Despite the name, this handles ButtonClearAll and highlights that button's text in red.
    ''' </summary>
    Private Sub ButtonPrint_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClearAll.MouseHover
        ButtonClearAll.ForeColor = Color.Red
    End Sub


    Private Sub ButtonPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClearAll.MouseLeave
        ButtonClearAll.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Blanks every item field and every detail field but leaves the code box alone; callers that
    ''' need it empty clear it themselves.
    ''' </summary>
    Private Sub clearall()
        Me.TextBoxItemName.Text = ""
        Me.TextBoxItemNameDisplay.Text = ""
        Me.TextBoxItemDescription.Text = ""
        Me.ComboBoxItemCategory.Text = ""
        Me.ComboBoxItemStyle.Text = ""
        Me.ComboBoxItemUnit.Text = ""
        Me.TextBoxUnitCost.Text = ""
        Me.TextBoxItemUnitVatP.Text = ""
        Me.TextBoxItemSalesPrice.Text = ""
        ' A cleared form defaults to an active item, so a new item saved without touching the
        ' check box is stored as active.
        Me.CheckBoxItemActive.Checked = True
        Me.ComboBoxItemSupplier.Text = ""
        Me.TextBoxItemBeginingStock.Text = ""
        Me.TextBoxItemBeginingStockWarehouse2.Text = ""
        Me.TextBoxItemBeginingStockWarehouse3.Text = ""
        Me.ComboBoxItemThickness.Text = ""
        Me.TextBoxItemBeginingSize.Text = ""
        Me.TextBoxItemBeginingSizeWarehouse2.Text = ""
        Me.TextBoxItemBeginingSizeWarehouse3.Text = ""
        Me.TextBoxItemBeginingWeight.Text = ""
        Me.TextBoxItemBeginingWeightWarehouse2.Text = ""
        Me.TextBoxItemBeginingWeightWarehouse3.Text = ""
        Me.ComboBoxItemGrade.Text = ""
        Me.TextBoxItemTotalUnitCost.Text = ""
        Me.TextBoxItemBeginingPrice.Text = ""
        Me.ComboBoxItemType.Text = ""
        Me.ComboBoxItemWarehouse.Text = ""
        Me.ComboBoxItemDepartment.Text = ""
        Me.ComboBoxItemCostCalculationType.Text = ""
        Me.ComboBoxItemChartofAccounts.Text = ""
        '' ================================================ ITEM DETAILS =====================================================
        Me.ComboBoxItemSubType.Text = "" 'ItemSubType
        Me.ComboBoxItemColor.Text = "" 'ItemColor
        Me.ComboBoxItemBrand.Text = "" 'ItemBrand
        Me.ComboBoxItemModel.Text = "" 'ItemModel
        Me.ComboBoxItemSize.Text = "" 'ItemSize
        Me.ComboBoxItemLocation.Text = "" 'ItemLocation
        Me.ComboBoxItemCount.Text = "" 'ItemCount
        Me.ComboBoxItemAccountsGroup.Text = "" 'ItemAccountsGroup
        Me.ComboBoxItemSourceType.Text = "" 'ItemSourceType
        Me.TextBoxReOrderLevel1.Text = "" 'ReOrderLevel1
        Me.TextBoxReOrderLevel2.Text = "" 'ReOrderLevel2
        Me.ComboBoxItemGroup.Text = "" 'ItemGroup
        Me.ComboBoxItemSubGroup.Text = "" 'ItemSubGroup
        Me.TextBoxItemSerialNo.Text = "" 'ItemSerialNo
        Me.ComboBoxItemManufacturer.Text = "" 'ItemManufacturer
        Me.ComboBoxItemOrigin.Text = "" 'ItemOrigin
        Me.TextBoxItemLength.Text = "" 'ItemLength
        Me.ComboBoxItemLengthType.Text = "" 'ItemLengthType
        Me.TextBoxItemWidth.Text = "" 'ItemWidth
        Me.ComboBoxItemWidthType.Text = "" 'ItemWidthType
        Me.TextBoxItemHeight.Text = "" 'ItemHeight
        Me.ComboBoxItemHeightType.Text = "" 'ItemHeightType
        Me.TextBoxItemWeight.Text = "" 'ItemWeight
        Me.ComboBoxItemWeightType.Text = "" 'ItemWeightType

    End Sub

    ''' <summary>
    ''' Runs the same all-items query as an empty code box, but leaves the code box text unchanged,
    ''' so the box may still show a code while the grid lists everything.
    ''' </summary>
    Private Sub ButtonShowAllProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShowAllProduct.Click
        SqlText = "SELECT [ItemCode],[ItemName],[ItemNameDisplay],[ItemDescription],[ItemType],[ItemCategory],[ItemStyle],[ItemThickness],[ItemUnit],[ItemUnitCost],[ItemUnitVatP],[ItemSalesPrice],[ItemActive],[ItemSupplier],[ItemWarehouse],[ItemDepartment],[ItemGrade],[ItemCostCalculationType],[ItemTotalUnitCost],[ItemChartofAccounts],[ItemBeginingStock],[ItemBeginingStockWarehouse2],[ItemBeginingStockWarehouse3],[ItemBeginingWeight],[ItemBeginingWeightWarehouse2],[ItemBeginingWeightWarehouse3],[ItemBeginingSize],[ItemBeginingSizeWarehouse2],[ItemBeginingSizeWarehouse3],[ItemBeginingPrice] FROM [scm_Items]"
        LoadDataP(SqlText)

    End Sub
    ''' <summary>
    ''' Emptying the code box fires its TextChanged handler, which reloads all items and fills the
    ''' fields from the current row. The clearall call that follows then wipes those fields, so the
    ''' form ends blank with the full list shown.
    ''' </summary>
    Private Sub ButtonClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearAll.Click
        TextBoxItemCode.Text = ""
        clearall()
    End Sub

    ''' <summary>
    ''' Emptying the code box makes its TextChanged handler reload the full item list.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        TextBoxItemCode.Text = ""
    End Sub
    ''' <summary>
    ''' Filters the grid in place by hiding rows, matching only the column last chosen by a cell
    ''' click (held in col). Both sides are upper-cased, so the match ignores case: typing "bo"
    ''' gives "*BO*", which matches "ELBOW". The text is a VB Like pattern, so "?", "#" and brackets
    ''' act as wildcards rather than literal characters.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSearchValue.TextChanged
        Dim Srchstr As String
        Srchstr = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For r As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Rows are hidden, not removed, so clearing the search text gives the pattern
                ' "**", which matches every value and shows all rows again.
                DataGridView1.Rows(r).Visible = IIf(DataGridView1.Item(col, r).Value.ToString.ToUpper Like Srchstr, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", leaves the rows as they are until
            ' the text forms a valid pattern.
        End Try
    End Sub

    ''' <summary>
    ''' Records which column the search box filters on and shows its header in the group box title.
    ''' Clicks on the column header (row -1) or row header (column -1) are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex <> -1 Then
            If e.ColumnIndex <> -1 Then
                GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(e.ColumnIndex).HeaderText
                col = e.ColumnIndex
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the department name for the chosen code through the scalar function
    ''' fn_scm_GetDepartment and shows the result in the label. The combo text already holds the new
    ''' selection when this event fires.
    ''' </summary>
    Private Sub ComboBoxItemDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxItemDepartment.SelectedIndexChanged
        Me.LabelDepartmentName.Text = GetSingleData("DefaultSettingSCM", "DepartmentName", "select dbo.fn_scm_GetDepartment('" & Replace(ComboBoxItemDepartment.Text, "'", "''") & "') as DepartmentName")
    End Sub

    ''' <summary>
    ''' Runs the scm_spRecords procedure with the record name scm_UpdateStock and fixed filter
    ''' arguments. Any result set goes into the "scm_UpdateStock" table, cleared first so repeated
    ''' clicks do not pile up rows; nothing here displays it.
    ''' </summary>
    Private Sub ButtonUpdateStock_Click(sender As Object, e As EventArgs) Handles ButtonUpdateStock.Click
        SqlText = "Exec scm_spRecords @RecordName='scm_UpdateStock', @DateFrom='1/1/2000', @DateTo='1/1/2030', @Administrator=1, @EntryBy='', @BankReconciliationStatus='', @DepositType='', @InvoiceNo='', @ID='', @ReceiptNumber='', @ReceiveFromType='IC', @Branch='', @Location='', @Currency='', @PaymentMethod=''"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd

        If Not ds.Tables("scm_UpdateStock") Is Nothing Then ds.Tables("scm_UpdateStock").Clear()
        da.Fill(ds, "scm_UpdateStock")

    End Sub

    ''' <summary>
    ''' Prints one page from eRtbReport, starting at checkPrint, and stores the returned position in
    ''' checkPrint. While that position is below the text length another page is requested: with
    ''' 5000 characters and a first page ending at 2100, a second page is asked for and starts at
    ''' 2100.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs)
        checkPrint = eRtbReport.Print(checkPrint, eRtbReport.TextLength, e)

        If checkPrint < eRtbReport.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the print position so each run starts from the beginning of the text. A preview
    ''' followed by printing from the preview raises this again, so both runs start at the first
    ''' character.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs)
        checkPrint = 0
    End Sub

    ''' <summary>
    ''' Prints a label for the grid's current item. A new PrintDocument is wired to the two handlers
    ''' above on each click, and eRtbReport is passed with the item code to
    ''' FormPrintDocument.ScmItemLabelForm before any page is drawn.
    ''' </summary>
    Private Sub ButtonPrintLabel_Click(sender As Object, e As EventArgs) Handles ButtonPrintLabel.Click
        Dim PrntDialog As New PrintDialog
        Dim PrntDoc As New Printing.PrintDocument
        AddHandler PrntDoc.PrintPage, AddressOf PrintDocument1_PrintPage
        AddHandler PrntDoc.BeginPrint, AddressOf PrintDocument1_BeginPrint

        ' CStr of the current row's code; this needs a current row in the grid.
        My.Forms.FormPrintDocument.ScmItemLabelForm(eRtbReport, CStr(DataGridView1.Item("ItemCode", DataGridView1.CurrentRow.Index).Value))

        ' With the check box ticked, the label opens in a maximized, non-modal preview window as a
        ' child of this form's MDI parent, at 150% zoom. Otherwise it is sent straight to the
        ' printer.
        If CheckBoxShowReport.Checked = True Then
            Try
                PrntDialog.Document = PrntDoc
                ' Margins are in hundredths of an inch, so 10 is a tenth of an inch on each side.
                ' OriginAtMargins makes page drawing start at the margin corner.
                PrntDoc.DefaultPageSettings.Margins = New Drawing.Printing.Margins(10, 10, 10, 10)
                PrntDoc.OriginAtMargins = True
                Dim Report As New PrintPreviewDialog
                Report.WindowState = FormWindowState.Maximized
                Report.MdiParent = Me.MdiParent
                Report.Document = PrntDoc
                Report.PrintPreviewControl.Zoom = 1.5
                Report.Show()
            Catch ex As Exception
                ' On failure the connection is closed, the cursor is reset and the exception
                ' message is shown.
                Conn.Close()
                Cursor = Cursors.Default
                MessageBox.Show(ex.Message)
            End Try
        Else
            Try
                PrntDialog.Document = PrntDoc
                ' A non-empty TagPrinterName selects that printer; otherwise the document's
                ' default printer is used.
                If Not TagPrinterName = "" Then
                    PrntDoc.PrinterSettings.PrinterName = TagPrinterName
                End If
                PrntDoc.DefaultPageSettings.Margins = New Drawing.Printing.Margins(10, 10, 10, 10)
                PrntDoc.OriginAtMargins = True
                PrntDoc.Print()
            Catch ex As Exception
                Conn.Close()
                Cursor = Cursors.Default
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Saves the item under the typed code: a new code adds the item, a known one updates it. Its
    ''' details row (scm_ItemsDetail) is written anew, then the list shows the saved item.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Only the code is trimmed for saving; the name is trimmed just for the emptiness check
        ' and is stored as typed.
        Dim Code As String = Trim(TextBoxItemCode.Text)
        If Code = "" Or Trim(TextBoxItemName.Text) = "" Then
            MessageBox.Show("Provide Item Code and Item Name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Answering No leaves the database and the form unchanged.
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' The keys are scm_Items column names. Numeric columns go through Val, which reads the
        ' leading number and yields 0 for blank or non-numeric text: "12.5kg" gives 12.5, "" gives
        ' 0. The other fields are stored as the text in their controls.
        Dim Values As New Dictionary(Of String, Object) From {{"ItemName", TextBoxItemName.Text}, {"ItemNameDisplay", TextBoxItemNameDisplay.Text}, {"ItemType", ComboBoxItemType.Text}, {"ItemDescription", TextBoxItemDescription.Text}, {"ItemCategory", ComboBoxItemCategory.Text}, {"ItemStyle", ComboBoxItemStyle.Text}, {"ItemThickness", ComboBoxItemThickness.Text}, {"ItemUnit", ComboBoxItemUnit.Text}, {"ItemUnitCost", Val(TextBoxUnitCost.Text)}, {"ItemUnitVatP", TextBoxItemUnitVatP.Text}, {"ItemSalesPrice", Val(TextBoxItemSalesPrice.Text)}, {"ItemActive", CheckBoxItemActive.Checked}, {"ItemSupplier", ComboBoxItemSupplier.Text},
            {"ItemBeginingStock", Val(TextBoxItemBeginingStock.Text)}, {"ItemBeginingStockWarehouse2", TextBoxItemBeginingStockWarehouse2.Text}, {"ItemBeginingStockWarehouse3", TextBoxItemBeginingStockWarehouse3.Text}, {"ItemBeginingWeight", Val(TextBoxItemBeginingWeight.Text)}, {"ItemBeginingWeightWarehouse2", TextBoxItemBeginingWeightWarehouse2.Text}, {"ItemBeginingWeightWarehouse3", TextBoxItemBeginingWeightWarehouse3.Text}, {"ItemBeginingSize", Val(TextBoxItemBeginingSize.Text)}, {"ItemBeginingSizeWarehouse2", TextBoxItemBeginingSizeWarehouse2.Text}, {"ItemBeginingSizeWarehouse3", TextBoxItemBeginingSizeWarehouse3.Text},
            {"ItemWarehouse", ComboBoxItemWarehouse.Text}, {"ItemDepartment", ComboBoxItemDepartment.Text}, {"ItemGrade", ComboBoxItemGrade.Text}, {"ItemCostCalculationType", ComboBoxItemCostCalculationType.Text}, {"ItemTotalUnitCost", Val(TextBoxItemTotalUnitCost.Text)}, {"ItemChartofAccounts", ComboBoxItemChartofAccounts.Text}, {"ItemBeginingPrice", Val(TextBoxItemBeginingPrice.Text)}}
        ' Detail columns of scm_ItemsDetail, with the same Val conversion for counts and
        ' dimensions.
        Dim Details As New Dictionary(Of String, Object) From {{"ItemSubType", ComboBoxItemSubType.Text}, {"ItemColor", ComboBoxItemColor.Text}, {"ItemBrand", ComboBoxItemBrand.Text}, {"ItemModel", ComboBoxItemModel.Text}, {"ItemSize", ComboBoxItemSize.Text}, {"ItemLocation", ComboBoxItemLocation.Text}, {"ItemCount", Val(ComboBoxItemCount.Text)}, {"ItemAccountsGroup", ComboBoxItemAccountsGroup.Text}, {"ItemSourceType", ComboBoxItemSourceType.Text}, {"ReOrderLevel1", TextBoxReOrderLevel1.Text}, {"ReOrderLevel2", TextBoxReOrderLevel2.Text}, {"ItemGroup", ComboBoxItemGroup.Text}, {"ItemSubGroup", ComboBoxItemSubGroup.Text},
            {"ItemSerialNo", TextBoxItemSerialNo.Text}, {"ItemManufacturer", ComboBoxItemManufacturer.Text}, {"ItemOrigin", ComboBoxItemOrigin.Text}, {"ItemLength", Val(TextBoxItemLength.Text)}, {"ItemLengthType", ComboBoxItemLengthType.Text}, {"ItemWidth", Val(TextBoxItemWidth.Text)}, {"ItemWidthType", ComboBoxItemWidthType.Text}, {"ItemHeight", Val(TextBoxItemHeight.Text)}, {"ItemHeightType", ComboBoxItemHeightType.Text}, {"ItemWeight", Val(TextBoxItemWeight.Text)}, {"ItemWeightType", ComboBoxItemWeightType.Text}}
        ' A True result from NoRecordExists for this code leads to an INSERT, and any other result
        ' to an UPDATE.
        If NoRecordExists("scm_Items", "ItemCode", Code, "", "") Then
            ' ItemCode is placed last in both the INSERT column list and the UPDATE WHERE clause,
            ' so the parameter order is the same either way: the 29 item values, then the code.
            SqlText = "INSERT INTO scm_Items (" & String.Join(",", Values.Keys) & ",ItemCode) VALUES (" & String.Join(",", Values.Keys.Select(Function(k) "?")) & ",?);"
        Else
            ' The column list and the "?" list are built from the same dictionary. Its Keys and
            ' Values enumerate in the same order, so the nth placeholder gets the nth column's
            ' value.
            SqlText = "UPDATE scm_Items SET " & String.Join(",", Values.Keys.Select(Function(k) k & "=?")) & " WHERE ItemCode=?;"
        End If
        ' Deleting and reinserting the details row leaves exactly one details row for the code,
        ' whether or not one existed before. All statements travel in a single command.
        SqlText &= " DELETE FROM scm_ItemsDetail WHERE ItemCode=?; INSERT INTO scm_ItemsDetail (" & String.Join(",", Details.Keys) & ",ItemCode) VALUES (" & String.Join(",", Details.Keys.Select(Function(k) "?")) & ",?)"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        ' OleDb binds "?" by position: the item's values and code, the code to delete by, the details and code.
        For Each v As Object In Values.Values.Concat({Code, Code}).Concat(Details.Values).Concat({Code})
            ' For 29 item values and 24 details this adds 29+1+1+24+1 = 56 parameters, one for
            ' each "?" in the batch.
            cmd.Parameters.AddWithValue("?", v)
        Next
        ' The connection is opened only around the execute and closed on both the success and the
        ' error path.
        Conn.Open()
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' On error the message is shown and the method returns, so the form keeps the user's
            ' entries for another try.
            MessageBox.Show(ex.Message, belnelor)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        MessageBox.Show("Saved", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Blanking the box first makes the next assignment a change even when the box already held
        ' Code. The TextChanged handler then reloads the grid with just the saved item and refills
        ' the fields from it.
        TextBoxItemCode.Text = ""
        TextBoxItemCode.Text = Code
    End Sub
End Class
