Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_DepartmentItemReceive

    ''' <summary>
    ''' Fills the item list the code search and the name combo pick from.
    ''' </summary>
    Private Sub scm_DepartmentItemReceive_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Load fills the RECEIVINGPRODUCT table before anything else, so the name combo and the
        ' item-code search have data to pick from before any row is edited. The receiver field
        ' starts as UserName.
        FillProductList()
        TextBoxReceivedBy.Text = UserName
    End Sub

    Private Sub scm_DepartmentItemReceive_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Marks the form as shown by setting frmshown to 1.
        frmshown = 1
    End Sub

    ''' <summary>
    ''' Changes to rounding, discount and VAT percent each rerun VatModification, the same call the
    ''' default-VAT checkbox and row-add handlers make.
    ''' </summary>
    Private Sub CheckBoxRounding_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxRounding.CheckedChanged
        VatModification()
    End Sub

    Private Sub TextBoxLessDiscountAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLessDiscountAmount.TextChanged
        VatModification()
    End Sub

    Private Sub TextBoxVATPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVATPercent.TextChanged
        VatModification()
    End Sub

    Private Sub ComboBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxProductName.LostFocus
        ' The item picked in the name combo fills the line being edited.
        Try
            ' A name that another row already holds is ignored, so a product appears at most once.
            ' The row being edited is skipped, so picking its own name again still refills it.
            For I As Integer = 0 To DataGridView1.Rows.Count - 1
                If I <> DatagridProductNameRow AndAlso DataGridView1.Item("dgvProductName", I).Value = ComboBoxProductName.Text Then Exit Sub
            Next
            ' Doubling single quotes keeps a name that contains an apostrophe valid inside the
            ' DataTable.Select filter.
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Name='" & Replace(ComboBoxProductName.Text, "'", "''") & "'")
            If foundRows.Length > 0 Then
                ' When the edited row is the new-entry line, Rows.Add first creates a real row at
                ' that index, and the entry line moves down one.
                If DataGridView1.Rows(DatagridProductNameRow).IsNewRow Then DataGridView1.Rows.Add()
                ' SN is the 1-based position. For example, row index 2 gets SN 3.
                DataGridView1.Item("SN", DatagridProductNameRow).Value = DatagridProductNameRow + 1
                DataGridView1.Item("ProductCode", DatagridProductNameRow).Value = foundRows(0)("Product_Code")
                DataGridView1.Item("dgvProductName", DatagridProductNameRow).Value = foundRows(0)("Product_Name")
                DataGridView1.Item("ItemThickness", DatagridProductNameRow).Value = foundRows(0)("ItemThickness")
                DataGridView1.Item("ItemCategory", DatagridProductNameRow).Value = foundRows(0)("ItemCategory")
                DataGridView1.Item("ItemGrade", DatagridProductNameRow).Value = foundRows(0)("ItemGrade")
                DataGridView1.Item("Stock", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_STOCK_IN_HAND")
                DataGridView1.Item("UnitPrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_UNIT_COST")
                DataGridView1.Item("UnitVATP", DatagridProductNameRow).Value = IIf(CheckBoxIncludeDefaultVAT.Checked, foundRows(0)("PRODUCT_VAT"), 0)
                DataGridView1.Item("UnitSalePrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_SALES_PRICE")
                VatModification()
            End If
            ' This hides the combo even when no product matched, but the duplicate-name Exit Sub
            ' above returns before this line and leaves it visible.
            ComboBoxProductName.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
