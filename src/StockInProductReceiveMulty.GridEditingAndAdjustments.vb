Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockInProductReceiveMulty
    Inherits System.Windows.Forms.Form

    ''' <summary>True while VatModification writes the line totals, whose cell changes need no new pass.</summary>
    Dim Calculating As Boolean = False

    ''' <summary>A quantity, price or VAT typed into a line works the line and the invoice totals out again.</summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Header-row events (index -1) are ignored. The flag stops VatModification's own writes to
        ' TotalPrice, TotalSalePrice, UnitVATP and UnitVAT from re-entering this handler and
        ' recalculating over and over.
        If e.RowIndex < 0 OrElse Calculating Then Exit Sub
        Calculating = True
        Try
            VatModification()
        Finally
            ' The flag is cleared in Finally so that an exception in VatModification does not
            ' block recalculation for every later edit.
            Calculating = False
        End Try
    End Sub

    ''' <summary>
    ''' Discount, adjustment and VAT percent share this handler. Setting the flag keeps the grid
    ''' cell writes made during the recalculation from firing CellValueChanged again.
    ''' </summary>
    Private Sub TextBoxLessDiscountAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLessDiscountAmount.TextChanged, TextBoxAdjustmentAmount.TextChanged, TextBoxVATPercent.TextChanged
        Calculating = True
        Try
            VatModification()
        Finally
            Calculating = False
        End Try
    End Sub

    Private Sub CheckBoxRounding_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxRounding.CheckedChanged
        ' Only the display precision changes here. The stored totals are not recalculated.
        showCurrentState()
    End Sub

    ''' <summary>
    ''' The product name and expiry date of a line are picked in the combo and the date picker laid
    ''' over the cell being edited.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        Dim cell As DataGridViewCell = DataGridView1.CurrentCell
        Dim overlay As Control = Nothing
        If cell.OwningColumn.Name = "dgvProductName" Then
            overlay = ComboBoxProductName
            DatagridProductNameRow = cell.RowIndex
            ' Appending an empty string turns a Nothing cell value into "" before it reaches the
            ' combo.
            ComboBoxProductName.Text = cell.Value & ""
        ElseIf cell.OwningColumn.Name = "ExpireDate" Then
            overlay = DateTimePickerExpireDate
            Dim expiry As Date
            ' The cell holds dd/MM/yyyy text, the format ShowExistingRecord and the LostFocus
            ' handler write. A blank or unparsable value leaves the picker at its previous date.
            If Date.TryParseExact(cell.Value & "", "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, expiry) Then DateTimePickerExpireDate.Value = expiry
        End If
        If overlay Is Nothing Then Exit Sub
        Dim rect As Rectangle = DataGridView1.GetCellDisplayRectangle(cell.ColumnIndex, cell.RowIndex, False)
        ' The display rectangle is relative to the grid. Adding the grid's Left and Top puts the
        ' overlay over the cell in the grid's parent coordinates.
        overlay.Location = New Point(DataGridView1.Left + rect.X, DataGridView1.Top + rect.Y)
        overlay.Width = rect.Width
        overlay.Visible = True
        overlay.BringToFront()
        overlay.Focus()
    End Sub

    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ' The overlay is placed only once, when editing starts, so after a scroll it would sit
        ' over the wrong cell. Hiding it avoids that.
        ComboBoxProductName.Visible = False
        DateTimePickerExpireDate.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ComboBoxProductName.Visible = False
        DateTimePickerExpireDate.Visible = False
    End Sub

    Private Sub ComboBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxProductName.LostFocus
        ' The Visible check skips focus loss after the overlay has already been hidden. Blank text
        ' leaves the line unchanged.
        If ComboBoxProductName.Visible AndAlso ComboBoxProductName.Text <> "" Then setProduct()
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub DateTimePickerExpireDate_LostFocus(sender As Object, e As EventArgs) Handles DateTimePickerExpireDate.LostFocus
        If DateTimePickerExpireDate.Visible AndAlso DataGridView1.CurrentCell IsNot Nothing Then DataGridView1("ExpireDate", DataGridView1.CurrentCell.RowIndex).Value = Format(DateTimePickerExpireDate.Value, "dd/MM/yyyy")
        DateTimePickerExpireDate.Visible = False
    End Sub

    ''' <summary>
    ''' The supplier's dues before this invoice: its credit invoices' net amounts less the cash paid
    ''' on the challans.
    ''' </summary>
    Private Sub ComboBoxSupplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxSupplier.SelectedIndexChanged, ComboBoxSupplier.LostFocus
        ' OleDb binds "?" parameters by position, so the supplier name must be added before the
        ' invoice number. The current invoice is excluded so that re-editing it is not counted as
        ' prior dues. For example, credit invoices of 1,000 and 500 with 300 cash paid give 1,200.
        ' With no rows, the outer coalesce returns 0.
        cmd = New OleDbCommand("select coalesce(sum(coalesce(NetInvoiceAmount,0) - coalesce(TotalChallanCash,0)),0) as Outstanding from STOCK_IN_PRODUCT_RECEIVE_MASTER m inner join PARTY p on p.PARTY_CODE = m.SUPPLIER where p.PARTY_NAME = ? and m.InvoiceType = 'Credit' and m.CHALLAN_NUMBER <> ?", Conn)
        cmd.Parameters.AddWithValue("?", ComboBoxSupplier.Text)
        cmd.Parameters.AddWithValue("?", TextBoxInvoiceNumber.Text.Trim)
        Dim dt As New DataTable
        da.SelectCommand = cmd
        da.Fill(dt)
        PreviousOutstandingAmount = Val(dt.Rows(0)(0) & "")
        TextBoxPreviousOutstandingAmount.Text = PreviousOutstandingAmount
        ' This uses the NetInvoiceAmount already computed. Because the handler also runs on
        ' LostFocus, the figure is refreshed whenever the supplier box loses focus.
        TotalOutstandingAmount = PreviousOutstandingAmount + NetInvoiceAmount - AdjustmentAmount
    End Sub

    ''' <summary>Opens the product master; on closing it refills this form's product list (Product.passCombobox).</summary>
    Private Sub ButtonAddNewProduct_Click(sender As Object, e As EventArgs) Handles ButtonAddNewProduct.Click
        Dim f As New Product
        f.passCombobox(ComboBoxProductName, "FromStockInProductReceiveMulty")
        f.MdiParent = Me.MdiParent
        f.Show()
    End Sub
End Class
