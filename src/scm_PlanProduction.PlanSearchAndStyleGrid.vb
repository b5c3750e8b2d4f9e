Imports System.IO
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_PlanProduction

    ''' <summary>
    ''' The final plans to pick from; the one picked comes back through gSearchValue (plan#buyer).
    ''' </summary>
    Private Sub ButtonPlanNumber_Click(sender As Object, e As EventArgs) Handles ButtonPlanNumber.Click
        Dim frmSearch As New FormGeneralSearch
        ' Cleared before the search window opens, so a value left over from an earlier search is
        ' not read as this pick.
        gSearchValue = ""
        frmSearch.Text = "Plainning_List_" & Now.ToString
        frmSearch.ComboBoxNoofColumns.Text = 7
        frmSearch.PassQuery("SELECT [PlanNo],[BuyerName],[PlanningAt],[FileNo],[ShipmentDate],[OrderNumber],[PreparedBy],[ApprovedBy],[Remarks],[ProductionNo] FROM scm_Planning order by EntryOn desc")
    End Sub

    ''' <summary>
    ''' The plan as a workbook, opened for preview, as the production schedule prints.
    ''' </summary>
    Private Sub ButtonPrintPreview_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreview.Click
        If TextBoxPlanNumber.Text = "" Then Exit Sub
        ' The file name comes from the plan number alone, so each run for the same plan targets
        ' the same path in the public documents folder.
        Dim FilePath = "C:\Users\Public\Documents\" & "Plan_" & TextBoxPlanNumber.Text & ".xlsx"
        Try
            GenerateExcelFile_ScmPlan(TextBoxPlanNumber.Text, FilePath)
            ' Excel is started only when the file exists after generation. Errors from either step
            ' end up in the message box below.
            If File.Exists(FilePath) Then System.Diagnostics.Process.Start("EXCEL.EXE", FilePath)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        ' The overlay combo is hidden first, so it never stays visible while a cell outside the
        ' StyleNo column is being edited.
        ComboBoxStyleNo.Visible = False
        If DataGridView1.CurrentCell Is Nothing OrElse DataGridView1.CurrentCellAddress.X <> DataGridView1.Columns("StyleNo").Index Then Exit Sub
        ComboBoxStyleNo.Text = e.Control.Text
        ComboBoxStyleNo.Parent = DataGridView1.Parent
        ' The combo now shares the grid's parent, so the grid's location plus the cell's rectangle
        ' places it over the cell. Example: grid at (10,50) and cell at (120,22) put it at
        ' (130,72).
        ComboBoxStyleNo.Location = DataGridView1.Location + DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("StyleNo").Index, DataGridView1.CurrentCell.RowIndex, False).Location
        ComboBoxStyleNo.Visible = True
        ' The row is remembered because the current cell may have moved by the time the combo
        ' loses focus.
        DatagridStyleNoRow = DataGridView1.CurrentCell.RowIndex
        ComboBoxStyleNo.BringToFront()
        ComboBoxStyleNo.Focus()
    End Sub

    ''' <summary>
    ''' The style picked goes on its line with its product, carton and finished goods stock, and
    ''' its raw, sewing and finish items.
    ''' </summary>
    Private Sub ComboBoxStyleNo_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxStyleNo.LostFocus
        ComboBoxStyleNo.Visible = False
        ' A blank style, or a remembered row that no longer exists after removals, leaves the grid
        ' alone.
        If ComboBoxStyleNo.Text = "" OrElse DatagridStyleNoRow >= DataGridView1.Rows.Count Then Exit Sub
        ' Re-choosing the same style exits here, so its item texts are not reset.
        If DataGridView1.Item("StyleNo", DatagridStyleNoRow).Value & "" = ComboBoxStyleNo.Text Then Exit Sub
        cmd = New OleDb.OleDbCommand("select top 1 StyleNo, ProductName, StyleCTN, coalesce(StyleStockInHand,0) as StyleStockInHand, (select top 1 ProductCode from scm_Products p Where p.ProductName=s.ProductName) as ProductCode from scm_Styles s Where StyleNo=?", Conn)
        cmd.Parameters.AddWithValue("@StyleNo", ComboBoxStyleNo.Text)
        da.SelectCommand = cmd
        ' Clearing stops Fill from appending to the rows of the previous lookup.
        If ds.Tables("PlanStyle") IsNot Nothing Then ds.Tables("PlanStyle").Clear()
        da.Fill(ds, "PlanStyle")
        ' An unknown style number changes nothing.
        If ds.Tables("PlanStyle").Rows.Count = 0 Then Exit Sub
        ' The placeholder new row cannot hold values, so a real row is added and its index is used
        ' instead.
        If DataGridView1.Rows(DatagridStyleNoRow).IsNewRow Then DatagridStyleNoRow = DataGridView1.Rows.Add()
        With ds.Tables("PlanStyle").Rows(0)
            DataGridView1.Item("SN", DatagridStyleNoRow).Value = DatagridStyleNoRow + 1
            DataGridView1.Item("StyleNo", DatagridStyleNoRow).Value = .Item("StyleNo")
            DataGridView1.Item("dgvProductName", DatagridStyleNoRow).Value = .Item("ProductName")
            DataGridView1.Item("dgvProductCode", DatagridStyleNoRow).Value = .Item("ProductCode")
            DataGridView1.Item("StyleCTN", DatagridStyleNoRow).Value = .Item("StyleCTN")
            DataGridView1.Item("FinishedGoodStock", DatagridStyleNoRow).Value = .Item("StyleStockInHand")
        End With
        ' The three item texts are emptied before setStyleItems runs for the new style.
        For Each Department As String In {"CuttingItems", "SwingItems", "FinishingItems"}
            DataGridView1.Item(Department, DatagridStyleNoRow).Value = ""
        Next
        setStyleItems(ComboBoxStyleNo.Text)
    End Sub

    ''' <summary>
    ''' The quantity to produce is what is ordered less the finished goods in stock; a changed
    ''' quantity works the style's items out again, and the totals follow.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' A negative row index means a header cell. Before the form is shown, edits are ignored.
        If e.RowIndex < 0 OrElse frmshown = 0 Then Exit Sub
        Dim ColumnName As String = DataGridView1.Columns(e.ColumnIndex).Name
        If ColumnName = "Qty" OrElse ColumnName = "FinishedGoodStock" Then
            ' Clamped at zero. Qty 500 with stock 120 gives 380, and with stock 620 it gives 0.
            ' Writing this cell raises this handler again through the ProductionQuantity branch,
            ' which rebuilds the items.
            DataGridView1.Item("ProductionQuantity", e.RowIndex).Value = Math.Max(Val(DataGridView1.Item("Qty", e.RowIndex).Value & "") - Val(DataGridView1.Item("FinishedGoodStock", e.RowIndex).Value & ""), 0)
        ElseIf ColumnName = "ProductionQuantity" Then
            For Each Department As String In {"CuttingItems", "SwingItems", "FinishingItems"}
                DataGridView1.Item(Department, e.RowIndex).Value = ""
            Next
            setStyleItems(DataGridView1.Item("StyleNo", e.RowIndex).Value)
        ElseIf ColumnName = "UnitPrice" Then
            ' Example: Qty 200 at unit price 3.5 gives 700.
            DataGridView1.Item("TotalPrice", e.RowIndex).Value = Val(DataGridView1.Item("Qty", e.RowIndex).Value & "") * Val(DataGridView1.Item("UnitPrice", e.RowIndex).Value & "")
        Else
            ' Other columns skip the totals.
            Exit Sub
        End If
        recalculateTotal()
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        If frmshown = 0 Then Exit Sub
        ' Serial numbers are renumbered from 1 after a removal, and the placeholder new row is
        ' skipped.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If Not DataGridView1.Rows(i).IsNewRow Then DataGridView1.Item("SN", i).Value = i + 1
        Next
        recalculateTotal()
    End Sub

    ''' <summary>
    ''' The plan's totals: quantity, production, cartons, CBM and weights over its styles.
    ''' </summary>
    Private Sub recalculateTotal()
        ' Appending "" turns a Nothing cell into "", which Val reads as 0. Example: Qty values
        ' 100, blank and 250 total 350.
        Dim Total = Function(Column As String) DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Sum(Function(r) Val(r.Cells(Column).Value & ""))
        TextBoxTotalQTY.Text = Total("Qty")
        TextBoxTotalProduction.Text = Total("ProductionQuantity")
        TextBoxTotalCTN.Text = Total("CTN")
        TextBoxTotalCBM.Text = Total("CBM")
        TextBoxTotalGrossWeight.Text = Total("GrossWeight")
        TextBoxTotalNetWeight.Text = Total("NetWeight")
    End Sub

    Private Sub DataGridView1_Scroll(sender As Object, e As ScrollEventArgs) Handles DataGridView1.Scroll
        ' Scrolling moves the cell away from the overlay combo, so the combo is hidden.
        ComboBoxStyleNo.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ' Sorting can move the edited row elsewhere, so the combo is hidden rather than left over
        ' another row.
        ComboBoxStyleNo.Visible = False
    End Sub
End Class
