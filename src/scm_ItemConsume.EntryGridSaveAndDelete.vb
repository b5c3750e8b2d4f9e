Imports System.Data.OleDb
Imports System.Drawing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_ItemConsume

    Private Sub scm_ItemConsume_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        frmshown = 1
    End Sub

    ''' <summary>
    ''' Only the Enter key with a non-blank code adds a line. AddItemLine looks the code up for the
    ''' chosen warehouse. On success the box is emptied for the next code; on failure the code stays
    ''' so it can be corrected.
    ''' </summary>
    Private Sub TextBoxItemCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCode.KeyUp
        If e.KeyCode <> Keys.Enter OrElse TextBoxItemCode.Text.Trim = "" Then Exit Sub
        If AddItemLine(DataGridView1, TextBoxItemCode.Text.Trim, ComboBoxWarehouse.Text) Then
            TextBoxItemCode.Text = ""
        Else
            MessageBox.Show("Item did not found.", belnelor)
        End If
    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' ShowNameCombo gets the row stored last time and returns the row the name combo now sits
        ' over. That index is the one the LostFocus and SelectedIndexChanged handlers write the
        ' chosen item into.
        DatagridProductNameRow = ShowNameCombo(DataGridView1, ComboBoxProductName, e, DatagridProductNameRow)
    End Sub

    ''' <summary>
    ''' Leaving the combo writes its text into the remembered row through SetLineItem, with the
    ''' warehouse passed along so the line reads that place's stock. The combo is then hidden until
    ''' the next edit of a name cell.
    ''' </summary>
    Private Sub ComboBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxProductName.LostFocus
        SetLineItem(DataGridView1, DatagridProductNameRow, ComboBoxProductName.Text, ComboBoxWarehouse.Text)
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub ComboBoxProductName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxProductName.SelectedIndexChanged
        ' An item picked from the open list over the name cell fills that line at once.
        If ComboBoxProductName.Visible AndAlso ComboBoxProductName.DroppedDown Then SetLineItem(DataGridView1, DatagridProductNameRow, ComboBoxProductName.Text, ComboBoxWarehouse.Text)
    End Sub

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Header-row events come with index -1 and are ignored, because the column lookups below
        ' need a real row.
        If e.RowIndex < 0 Then Exit Sub
        Dim ColumnName As String = DataGridView1.Columns(e.ColumnIndex).Name
        ' A quantity or price edit refreshes the total cost from every line. A code typed into the
        ' search cell adds that item as a line, and the result of AddItemLine is not checked here.
        If ColumnName = "Qty" OrElse ColumnName = "UnitPrice" Then
            TextBoxTotalCostPrice.Text = LineCosts(DataGridView1)
        ElseIf ColumnName = "ProductCodeSearch" AndAlso DataGridView1.Item("ProductCodeSearch", e.RowIndex).Value & "" <> "" Then
            AddItemLine(DataGridView1, DataGridView1.Item("ProductCodeSearch", e.RowIndex).Value, ComboBoxWarehouse.Text)
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' A click on the stock in hand consumes all of it.
        If e.RowIndex >= 0 AndAlso DataGridView1.Columns(e.ColumnIndex).Name = "Stock" Then DataGridView1.Item("Qty", e.RowIndex).Value = DataGridView1.Item("Stock", e.RowIndex).Value
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If Not DataGridView1.Rows(i).IsNewRow Then DataGridView1.Item("SN", i).Value = i + 1
        Next
        TextBoxTotalCostPrice.Text = LineCosts(DataGridView1)
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' SN follows the row's position, so entering the placeholder row numbers it before
        ' anything is typed into it.
        DataGridView1.Item("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub

    Private Sub DataGridView1_GotFocus(sender As Object, e As EventArgs) Handles DataGridView1.GotFocus
        ' Lines can't be entered before a consume type is picked. Focus is sent back to the type
        ' combo and the message says why.
        If ComboBoxConsumeType.Text = "" Then
            ComboBoxConsumeType.Focus()
            MessageBox.Show("Select Consume Type", belnelor)
        End If
    End Sub

    ''' <summary>
    ''' The name combo floats over one cell, so scrolling or sorting would leave it over the wrong
    ''' line; it is hidden instead.
    ''' </summary>
    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub LabelRemoveItem_Click(sender As Object, e As EventArgs) Handles LabelRemoveItem.Click
        ' The placeholder row can't be removed, hence the IsNewRow check. The removal raises
        ' RowsRemoved, which renumbers the lines and recomputes the total.
        If DataGridView1.CurrentRow IsNot Nothing AndAlso Not DataGridView1.CurrentRow.IsNewRow Then DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        DisplayData()
    End Sub

    ''' <summary>
    ''' Takes the lines out of the warehouse's stock as consumed or wasted, under one challan.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The checks run in order: consume type, at least one real line, then every line's
        ' quantity. The first failure stops the save before anything reaches the database.
        If ComboBoxConsumeType.Text = "" Then
            MessageBox.Show("Select Consume Type", belnelor)
            ComboBoxConsumeType.Focus()
            Exit Sub
        End If
        If DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow) = 0 Then
            MessageBox.Show("Select Item", belnelor)
            Exit Sub
        End If
        For Each Line As DataGridViewRow In DataGridView1.Rows
            If Line.IsNewRow Then Continue For
            ' Val reads an empty or non-numeric cell as 0, so a blank quantity fails here. A
            ' quantity above the line's Stock cell fails next: stock 10 allows 10 but not 12. Only
            ' the first bad line is reported and selected.
            If Val(Line.Cells("Qty").Value & "") <= 0 Then
                MessageBox.Show("Provide valid quantity", belnelor)
                Line.Selected = True
                Exit Sub
            ElseIf Val(Line.Cells("Qty").Value & "") > Val(Line.Cells("Stock").Value & "") Then
                MessageBox.Show("Not enough stock of " & Line.Cells("dgvProductName").Value & ".", belnelor)
                Line.Selected = True
                Exit Sub
            End If
        Next
        If MessageBox.Show("Are you sure to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub

        ' A challan number is drawn only when the box is empty. A typed number is therefore kept,
        ' and every line of this save shares one challan.
        If TextBoxChallanNo.Text.Trim = "" Then TextBoxChallanNo.Text = NextChallan("scm_ItemConsume", "CONSUME_DATE", "C")
        ' The day comes from one picker and the time of day from the other: a day D and a time
        ' picker at 14:30 give D 14:30.
        Dim ConsumeDate As Date = DateTimePickerConsumeDate.Value.Date + DateTimePickerConsumeTime.Value.TimeOfDay
        ' All statements run as one batch on one command. OleDb binds ? markers by position, so
        ' parameters must be added in exactly the order their markers appear across the whole
        ' text.
        Dim Command As New OleDbCommand("", Conn)
        Dim Sql As String = ""
        For Each Line As DataGridViewRow In DataGridView1.Rows
            If Line.IsNewRow Then Continue For
            ' Fifteen markers (ENTRY_ON uses getdate()) match the fifteen values in the array
            ' below. CostPrice is quantity times unit price, e.g. 4 × 12.5 = 50.
            Sql &= "INSERT INTO scm_ItemConsume (CHALLAN_NUMBER, ItemCode, CONSUME_TYPE, CONSUME_DATE, BATCH, QUANTITY, Weight, Size, PRICE, ORDER_REF_NUMBER, CONSUME_BY, REMARKS, ENTRY_BY, ENTRY_ON, CostPrice, Warehouse) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,getdate(),?,?);"
            For Each Value As Object In {TextBoxChallanNo.Text.Trim, Line.Cells("ProductCode").Value & "", ComboBoxConsumeType.Text, ConsumeDate, Line.Cells("Batch").Value & "", Val(Line.Cells("Qty").Value & ""), Val(Line.Cells("Weight").Value & ""), Val(Line.Cells("dgvSize").Value & ""), Val(Line.Cells("UnitPrice").Value & ""), TextBoxREF_NUMBER.Text, UserName, TextBoxRemarks.Text, UserName, Val(Line.Cells("Qty").Value & "") * Val(Line.Cells("UnitPrice").Value & ""), ComboBoxWarehouse.Text}
                Command.Parameters.AddWithValue("?", Value)
            Next
            ' The line's own parameters are already added before StockMove gets the same command,
            ' matching the place of its statements after the INSERT. The warehouse is passed as
            ' the source with an empty destination, the reverse of what deleteRecord passes.
            Sql &= StockMove(Command, Line.Cells("ProductCode").Value & "", Val(Line.Cells("Qty").Value & ""), Val(Line.Cells("Weight").Value & ""), Val(Line.Cells("dgvSize").Value & ""), ComboBoxWarehouse.Text, "")
        Next
        Command.CommandText = Sql
        ' On failure the grid and challan number are left as they were, so the save can be
        ' retried.
        If Not RunStatements(Command) Then Exit Sub
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ' The saved challan goes to TextBoxInvNo for the print button. Clearing TextBoxChallanNo
        ' makes the next save draw a new number.
        TextBoxInvNo.Text = TextBoxChallanNo.Text
        DataGridView1.Rows.Clear()
        TextBoxChallanNo.Text = ""
        DisplayData()
    End Sub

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
    ''' Picks a listed record: its challan for the slip, and the line the delete would undo.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellClick
        ' The picked line's code, quantity, weight and size are kept in form fields. deleteRecord
        ' reads these fields, not the grid, so this handler must set them first.
        If e.RowIndex < 0 Then Exit Sub
        With DataGridViewMaterialReceive
            TextBoxInvNo.Text = .Item("CHALLAN_NUMBER", e.RowIndex).Value & ""
            ItemCode = .Item("ITEM_CODE1", e.RowIndex).Value & ""
            Item_Qty = Val(.Item("QUANTITY", e.RowIndex).Value & "")
            Item_Weight = Val(.Item("CONSUME_WEIGHT", e.RowIndex).Value & "")
            Item_Size = Val(.Item("CONSUME_SIZE", e.RowIndex).Value & "")
        End With
    End Sub

    Private Sub DataGridViewMaterialReceive_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles DataGridViewMaterialReceive.UserDeletingRow
        ' The row being deleted may not be the one clicked last, so its values are loaded through
        ' the click handler before asking. The answer is kept for UserDeletedRow, and a No cancels
        ' the grid removal.
        DataGridViewMaterialReceive_CellClick(sender, New DataGridViewCellEventArgs(0, e.Row.Index))
        bDeleteRecords = MessageBox.Show("Are you sure to delete this record?", belnelor, MessageBoxButtons.YesNo) = DialogResult.Yes
        e.Cancel = Not bDeleteRecords
    End Sub

    Private Sub DataGridViewMaterialReceive_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridViewMaterialReceive.UserDeletedRow
        If bDeleteRecords Then deleteRecord()
    End Sub

    Private Sub ButtonDelete_Click(sender As Object, e As EventArgs) Handles ButtonDelete.Click
        ' ItemCode is emptied after a successful delete, so the same record can't be deleted twice
        ' without picking it again.
        If ItemCode = "" OrElse TextBoxInvNo.Text = "" Then
            MessageBox.Show("Select a record.", belnelor)
            Exit Sub
        End If
        If MessageBox.Show("Are you sure to delete this record?", belnelor, MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        deleteRecord()
        DisplayData()
    End Sub

    ''' <summary>
    ''' Deletes the picked consumption line and puts its quantity back into the warehouse it was
    ''' taken from.
    ''' </summary>
    Private Sub deleteRecord()
        ' The warehouse is read before the row is deleted, because after the DELETE there is
        ' nothing left to look it up from. With no match, Place stays empty.
        Dim Lookup As New OleDbCommand("select Warehouse from scm_ItemConsume where CHALLAN_NUMBER=? and ItemCode=?", Conn)
        Lookup.Parameters.AddWithValue("?", TextBoxInvNo.Text)
        Lookup.Parameters.AddWithValue("?", ItemCode)
        Dim Found As New DataTable
        Using adapter As New OleDbDataAdapter(Lookup)
            adapter.Fill(Found)
        End Using
        Dim Place As String = If(Found.Rows.Count = 0, "", Found.Rows(0)(0) & "")
        Dim Command As New OleDbCommand("", Conn)
        ' These two parameters go in before StockMove adds to the command, because the DELETE's
        ' markers come first in the text.
        Command.Parameters.AddWithValue("?", TextBoxInvNo.Text)
        Command.Parameters.AddWithValue("?", ItemCode)
        ' The quantity, weight and size go back with an empty source and the found warehouse as
        ' destination.
        Command.CommandText = "DELETE FROM scm_ItemConsume WHERE CHALLAN_NUMBER=? and ItemCode=?;" & StockMove(Command, ItemCode, Item_Qty, Item_Weight, Item_Size, "", Place)
        If Not RunStatements(Command) Then Exit Sub
        ItemCode = ""
        MessageBox.Show("Record deleted.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' The slip of the picked challan: its lines with the item names.
    ''' </summary>
    Private Sub ButtonPrintBill_Click(sender As Object, e As EventArgs) Handles ButtonPrintBill.Click
        ' Printing uses TextBoxInvNo, which is set either by a save or by picking a listed record.
        If TextBoxInvNo.Text = "" Then
            MessageBox.Show("Select a record.", belnelor)
            Exit Sub
        End If
        Try
            cmd = New OleDbCommand("select c.*, i.ItemName, i.ItemUnit from scm_ItemConsume c left join scm_Items i on i.ItemCode=c.ItemCode where c.CHALLAN_NUMBER=?", Conn)
            ' The parameter name plays no part in binding; OleDb matches parameters by position.
            cmd.Parameters.AddWithValue("@ChallanNo", TextBoxInvNo.Text)
            da.SelectCommand = cmd
            ' The old rows are cleared before the fill so the slip shows this challan only.
            ' Constraint checks are off so the left-joined rows load without DataSet constraint
            ' checks.
            ds.EnforceConstraints = False
            If ds.Tables("StockInReport") IsNot Nothing Then ds.Tables("StockInReport").Clear()
            da.Fill(ds, "StockInReport")
            Dim ReportDoc As New CrystalReport_scm_DistributionToken
            ReportDoc.SetDataSource(ds.Tables("StockInReport"))
            ReportDoc.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            Dim ReportForm As New Report
            ReportForm.CrystalReportViewer1.ReportSource = ReportDoc
            ReportForm.WindowState = FormWindowState.Maximized
            ' The viewer opens inside the same MDI parent as this form.
            ReportForm.MdiParent = MdiParent
            ReportForm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
