Imports System.Data.OleDb
Imports System.Drawing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_ItemReturnToParty

    ''' <summary>
    ''' A received lot goes to the return lines, with what was received for the return to be
    ''' taken from.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        ' A double-click on the column header row gives -1 as the row index and adds nothing.
        If e.RowIndex < 0 Then Exit Sub
        With DataGridView1
            ' A lot is identified by challan number, item code and batch together, so
            ' double-clicking a lot already in the return lines adds nothing. Appending "" turns
            ' Nothing or DBNull into an empty string, so empty cells still compare.
            For Each Line As DataGridViewRow In DataGridView2.Rows
                If Not Line.IsNewRow AndAlso Line.Cells("RETURN_INVOICE_NUMBER").Value & "" = .Item("RECEIVED_CHALLAN_NUMBER", e.RowIndex).Value & "" AndAlso Line.Cells("RETURN_ITEM_CODE").Value & "" = .Item("RECEIVED_PRODUCT_CODE", e.RowIndex).Value & "" AndAlso Line.Cells("Batch").Value & "" = .Item("BatchNo", e.RowIndex).Value & "" Then Exit Sub
            Next
            ' Rows.Add returns the index of the new row, and every value below is written to that
            ' index.
            Dim i As Integer = DataGridView2.Rows.Add()
            DataGridView2.Item("RETURN_SUPPLIER_NAME", i).Value = .Item("RECEIVED_SUPPLIER_NAME", e.RowIndex).Value
            DataGridView2.Item("RETURN_INVOICE_NUMBER", i).Value = .Item("RECEIVED_CHALLAN_NUMBER", e.RowIndex).Value
            DataGridView2.Item("Batch", i).Value = .Item("BatchNo", e.RowIndex).Value
            DataGridView2.Item("RETURN_SUPPLIER", i).Value = .Item("RECEIVED_SUPPLIER", e.RowIndex).Value
            DataGridView2.Item("RETURN_PRODUCT_NAME", i).Value = .Item("RECEIVED_PRODUCT_NAME", e.RowIndex).Value
            DataGridView2.Item("RETURN_ITEM_CODE", i).Value = .Item("RECEIVED_PRODUCT_CODE", e.RowIndex).Value
            DataGridView2.Item("RETURN_UNIT_PRICE", i).Value = .Item("RECEIVED_PRICE", e.RowIndex).Value
            DataGridView2.Item("RETURN_VAT", i).Value = .Item("RECEIVED_VAT", e.RowIndex).Value
            DataGridView2.Item("RETURN_RECEIVED_QUANTITY", i).Value = .Item("RECEIVED_QUANTITY", e.RowIndex).Value
            DataGridView2.Item("RETURN_RECEIVED_WEIGHT", i).Value = .Item("Received_Weight", e.RowIndex).Value
            DataGridView2.Item("RETURN_RECEIVED_SIZE", i).Value = .Item("Received_Size", e.RowIndex).Value
            DataGridView2.Item("RETURN_RECEIVED_DATE", i).Value = .Item("RECEIVED_DATE", e.RowIndex).Value
            DataGridView2.Item("Return_ExpireDate", i).Value = .Item("RECEIVED_ExpireDate", e.RowIndex).Value
            ' The quantity starts at 0, so the save skips this line until the user types a
            ' quantity.
            DataGridView2.Item("RETURN_QUANTITY", i).Value = 0
            ' These boxes show the supplier and challan of the lot added most recently. Each line
            ' still keeps its own supplier and challan in its cells.
            TextBoxSupplier.Text = .Item("RECEIVED_SUPPLIER_NAME", e.RowIndex).Value & ""
            TextBoxInvoiceNumber.Text = .Item("RECEIVED_CHALLAN_NUMBER", e.RowIndex).Value & ""
        End With
    End Sub

    ''' <summary>
    ''' A line's cost is the quantity returned × its unit price; the totals follow.
    ''' </summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' A change in the header row arrives with row index -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        Dim ColumnName As String = DataGridView2.Columns(e.ColumnIndex).Name
        ' Writing Return_CostAmount below raises this event again, and this check ends that nested
        ' call.
        If ColumnName <> "RETURN_QUANTITY" AndAlso ColumnName <> "RETURN_UNIT_PRICE" Then Exit Sub
        ' Val reads the leading number and gives 0 for empty or non-numeric text. For example, a
        ' quantity of 3 at a price of 12.5 gives 37.5.
        Dim Cost As Double = Val(DataGridView2.Item("RETURN_QUANTITY", e.RowIndex).Value & "") * Val(DataGridView2.Item("RETURN_UNIT_PRICE", e.RowIndex).Value & "")
        ' The cost is written only when it differs, which avoids an extra change event.
        If Val(DataGridView2.Item("Return_CostAmount", e.RowIndex).Value & "") <> Cost Then DataGridView2.Item("Return_CostAmount", e.RowIndex).Value = Cost
        Dim Total As Double = 0
        Dim Quantity As Double = 0
        ' The totals are summed again from every line, not adjusted by the change, so they always
        ' match the grid.
        For Each Line As DataGridViewRow In DataGridView2.Rows
            If Line.IsNewRow Then Continue For
            Total += Val(Line.Cells("Return_CostAmount").Value & "")
            Quantity += Val(Line.Cells("RETURN_QUANTITY").Value & "")
        Next
        TextBoxTotalAmount.Text = Total
        TextBoxQuantityReturn.Text = Quantity
    End Sub

    ''' <summary>
    ''' Returns the lines to their suppliers: a record each, the stock taken out of the place they
    ''' are returned from.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Only lines with a quantity above 0 are saved. Lines left at 0 are skipped.
        Dim Lines = DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso Val(r.Cells("RETURN_QUANTITY").Value & "") > 0).ToList()
        If Lines.Count = 0 Then
            MessageBox.Show("Provide the quantity to return.", mazedatech)
            Exit Sub
        End If
        For Each Line As DataGridViewRow In Lines
            ' Every line is checked before the user is asked to confirm. One line over its
            ' received quantity stops the whole save, so nothing is written. For example, 12
            ' returned against 10 received stops here.
            If Val(Line.Cells("RETURN_QUANTITY").Value & "") > Val(Line.Cells("RETURN_RECEIVED_QUANTITY").Value & "") Then
                MessageBox.Show("Return quantity is more than received of " & Line.Cells("RETURN_PRODUCT_NAME").Value & ".", mazedatech)
                Line.Selected = True
                Exit Sub
            End If
        Next
        ' Answering No leaves the lines in place.
        If MessageBox.Show("Are you sure to return?", mazedatech, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub

        ' A single command holds the statements and parameters for every line. OleDb binds "?" by
        ' position, so values must be added in the same order as the placeholders.
        Dim Command As New OleDbCommand("", Conn)
        Dim Sql As String = ""
        For Each Line As DataGridViewRow In Lines
            Dim Quantity As Double = Val(Line.Cells("RETURN_QUANTITY").Value & "")
            Sql &= "INSERT INTO scm_ItemReturnToParty (ReturnFrom, ENTRY_ON, PRICE, QUANTITY, ItemCode, RETURN_DATE, CHALLAN_NUMBER, SUPPLIER, Weight, Size, ORDER_REF_NUMBER, RETURN_BY, REMARKS, ENTRY_BY, ReceiveDate, ExpireDate, CostPrice, BATCH) VALUES (?,getdate(),?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?);"
            ' The order matches the INSERT's columns after getdate(), with 17 values for 17
            ' placeholders. Received and expiry dates that are not dates are stored as DBNull.
            ' CostPrice takes the line's total cost, not its unit price.
            For Each Value As Object In {ComboBoxReturnFrom.Text, Val(Line.Cells("RETURN_UNIT_PRICE").Value & ""), Quantity, Line.Cells("RETURN_ITEM_CODE").Value & "", DateTimePickerReturnDate.Value, Line.Cells("RETURN_INVOICE_NUMBER").Value & "", Line.Cells("RETURN_SUPPLIER").Value & "", Val(Line.Cells("RETURN_WEIGHT").Value & ""), Val(Line.Cells("RETURN_SIZE").Value & ""), TextBoxOrderRefNo.Text, TextBoxReturnBy.Text, TextBoxRemarks.Text, UserName, If(IsDate(Line.Cells("RETURN_RECEIVED_DATE").Value), Line.Cells("RETURN_RECEIVED_DATE").Value, DBNull.Value), If(IsDate(Line.Cells("Return_ExpireDate").Value), Line.Cells("Return_ExpireDate").Value, DBNull.Value), Val(Line.Cells("Return_CostAmount").Value & ""), Line.Cells("Batch").Value & ""}
                Command.Parameters.AddWithValue("?", Value)
            Next
            ' The line's stock statement follows its insert, and StockMove is given the command as
            ' it stands after this line's values.
            Sql &= StockMove(Command, Line.Cells("RETURN_ITEM_CODE").Value & "", Quantity, Val(Line.Cells("RETURN_WEIGHT").Value & ""), Val(Line.Cells("RETURN_SIZE").Value & ""), ComboBoxReturnFrom.Text, "")
        Next
        Command.CommandText = Sql
        ' When the statements fail, the lines stay on screen so the save can be tried again.
        If Not RunStatements(Command) Then Exit Sub
        MessageBox.Show("Record saved properly.", mazedatech, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' After a successful save, all lines are cleared, including any left at 0, and the list of
        ' returns is reloaded.
        DataGridView2.Rows.Clear()
        displaydata()
    End Sub

    ''' <summary>
    ''' Focus and mouse hover both turn the save text red; losing focus or the mouse leaving turns
    ''' it black.
    ''' </summary>
    Private Sub btnSave_GotFocus(sender As Object, e As EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(sender As Object, e As EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(sender As Object, e As EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As Object, e As EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The list of returns is reloaded on request.
    ''' </summary>
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        displaydata()
    End Sub

    ''' <summary>
    ''' A click on a listed return picks it, as a click on its row header does, for the delete and
    ''' the challan.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Math.Max maps a click on the row header, column -1, to the first cell, so CurrentRow
        ' points at the clicked row for the delete.
        DataGridViewMaterialReceive.CurrentCell = DataGridViewMaterialReceive.Rows(e.RowIndex).Cells(Math.Max(e.ColumnIndex, 0))
        ' Mouse arguments with column -1 are built so the row-header handler runs as if its header
        ' had been clicked.
        DataGridViewMaterialReceive_RowHeaderMouseClick(sender, New DataGridViewCellMouseEventArgs(-1, e.RowIndex, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
    End Sub

    Private Sub DataGridViewMaterialReceive_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellContentClick
        ' A click on cell content goes through the same path as a plain cell click.
        DataGridViewMaterialReceive_CellClick(sender, e)
    End Sub

    Private Sub DataGridViewMaterialReceive_Click(sender As Object, e As EventArgs) Handles DataGridViewMaterialReceive.Click
        ' The search box then filters the returns listed.
        dgv = DataGridViewMaterialReceive
    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        ' CurrentRow is Nothing when the list is empty or no row has been picked.
        If DataGridViewMaterialReceive.CurrentRow Is Nothing Then
            MessageBox.Show("Select a record.", mazedatech)
            Exit Sub
        End If
        If MessageBox.Show("Are you sure to delete this record?", mazedatech, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' After deleting, the list is reloaded so the removed return disappears.
        deleteRecord()
        displaydata()
    End Sub
End Class
