Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_ItemReceive

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Only the quantity, price and VAT cells change the line and the invoice totals.
        If e.RowIndex < 0 OrElse frmshown = 0 Then Exit Sub
        ' The column is taken by its index in the grid's column list, so the test uses the
        ' designer column names rather than the header text.
        Dim ColumnName As String = DataGridView1.Columns(e.ColumnIndex).Name
        If ColumnName = "Qty" OrElse ColumnName = "UnitPrice" OrElse ColumnName = "UnitSalePrice" OrElse ColumnName = "UnitVATP" OrElse ColumnName = "UnitVAT" Then
            VatModification()
        End If
    End Sub

    ''' <summary>
    ''' CalculateDiscountAmount writes this box, so editing any of the six discount fields also
    ''' reaches VatModification through this handler.
    ''' </summary>
    Private Sub TextBoxLessDiscountAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLessDiscountAmount.TextChanged
        VatModification()
    End Sub

    Private Sub TextBoxVATPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVATPercent.TextChanged
        VatModification()
    End Sub

    Private Sub TextBoxInvoiceNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxInvoiceNumber.TextChanged
        ' A receipt already saved under this invoice number and supplier is shown again.
        If frmshown = 0 OrElse ComboBoxSupplier.Text = "" Then Exit Sub
        ShowExistingRecord()
    End Sub

    Private Sub ComboBoxSupplier_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxSupplier.LostFocus
        ' A typed supplier name picks its party from the list, which loads its items.
        If ComboBoxSupplier.SelectedIndex = -1 AndAlso ComboBoxSupplier.Text <> "" Then
            ' FindStringExact gives -1 when no entry matches the whole text, so an unknown name
            ' leaves the combo with no selection.
            ComboBoxSupplier.SelectedIndex = ComboBoxSupplier.FindStringExact(ComboBoxSupplier.Text)
        End If
    End Sub

    ''' <summary>
    ''' Editing the product name cell is replaced by the floating ComboBoxProductName, which is laid
    ''' over that cell.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        Try
            ' It is hidden first, so starting an edit in any other column leaves no combo showing
            ' over the grid.
            ComboBoxProductName.Visible = False
            If Not (DataGridView1.CurrentCellAddress.X = DataGridView1.Columns("dgvProductName").Index) Then Exit Sub
            ComboBoxProductName.Text = e.Control.Text
            ' Giving the combo the grid's parent puts both in the same coordinates. Adding the
            ' cell rectangle, which is relative to the grid, to the grid's location then places
            ' the combo on the cell. A grid at (10, 50) and a cell at (120, 22) give (130, 72).
            ComboBoxProductName.Parent = DataGridView1.Parent
            ComboBoxProductName.Location = DataGridView1.Location + DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("dgvProductName").Index, DataGridView1.CurrentCell.RowIndex, False).Location
            ComboBoxProductName.Visible = True
            ' The row is stored so the LostFocus handler fills this row even after the current
            ' cell has moved.
            DatagridProductNameRow = DataGridView1.CurrentRow.Index
            ComboBoxProductName.BringToFront()
            ComboBoxProductName.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ComboBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxProductName.LostFocus
        ' The item picked over the name cell fills that line, as the item-code search does.
        Try
            For I As Integer = 0 To DataGridView1.Rows.Count - 1
                ' The edited row itself is skipped, so keeping its own name is not seen as a
                ' duplicate. A name already on another row stops here with nothing filled.
                If I <> DatagridProductNameRow AndAlso DataGridView1.Item("dgvProductName", I).Value = ComboBoxProductName.Text Then Exit Sub
            Next
            ' Quotes are doubled so a name containing an apostrophe still forms a valid filter.
            ' Only an exact name matches, and the first match is used.
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Name='" & ComboBoxProductName.Text.Replace("'", "''") & "'")
            If foundRows.Length > 0 Then
                ' Values typed into the grid's new-row placeholder need a real row, so one is
                ' added first.
                If DataGridView1.Rows(DatagridProductNameRow).IsNewRow Then DataGridView1.Rows.Add()
                DataGridView1.Item("SN", DatagridProductNameRow).Value = DatagridProductNameRow + 1
                DataGridView1.Item("ProductCode", DatagridProductNameRow).Value = foundRows(0).Item("Product_Code")
                DataGridView1.Item("dgvProductName", DatagridProductNameRow).Value = foundRows(0).Item("Product_Name")
                DataGridView1.Item("ItemThickness", DatagridProductNameRow).Value = foundRows(0).Item("ItemThickness")
                DataGridView1.Item("ItemCategory", DatagridProductNameRow).Value = foundRows(0).Item("ItemCategory")
                DataGridView1.Item("ItemGrade", DatagridProductNameRow).Value = foundRows(0).Item("ItemGrade")
                DataGridView1.Item("Stock", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_STOCK_IN_HAND")
                DataGridView1.Item("UnitPrice", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_UNIT_COST")
                ' The product's VAT percent is used only while CheckBoxIncludeDefaultVAT is
                ' checked; otherwise the line starts at 0.
                DataGridView1.Item("UnitVATP", DatagridProductNameRow).Value = IIf(CheckBoxIncludeDefaultVAT.Checked, foundRows(0).Item("PRODUCT_VAT"), 0)
                DataGridView1.Item("UnitSalePrice", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_SALES_PRICE")
                DataGridView1.Item("ExpireDate", DatagridProductNameRow).Value = DateAdd(DateInterval.Year, 1, Now.Date)
            End If
            ComboBoxProductName.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Scrolling or sorting moves the cells, so the combo is hidden rather than left over the wrong
    ''' cell.
    ''' </summary>
    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ComboBoxProductName.Visible = False
    End Sub
End Class
