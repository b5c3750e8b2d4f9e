' Keeps three material grids (cutting, Swing and finishing) in step with the selected schedule
' line in DataGridView1, and stores each grid as text on that line. When a grid cell changes, its
' handler copies the order and schedule quantities from DataGridView1's current row. It then looks
' up the item's stock in hand and the per-unit required quantity for the item and style, and
' multiplies these out to get the requirements and the need. Each handler next drops the edited
' row if its column 1 value repeats another row, and writes all rows of its grid as '#'-separated
' records into its own column of the current DataGridView1 row. The materialUpdating field and the
' frmshown field both gate the handlers, and the buttons add, remove or report plans by the
' numbers typed in the text boxes.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class scm_PlanProductionSchedule
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set while a grid handler runs, because the handler writes cells of its own grid and each
    ''' write raises CellValueChanged again; those nested calls see the flag and return at once. One
    ''' flag serves all three grids.
    ''' </summary>
    Private materialUpdating As Boolean

    ''' <summary>
    ''' The per-unit figure is RequiredQty for the item with ItemType 'Raw' in the style shown in
    ''' LabelStyleNo. For example, Order 500, Schedule 300, RequiredQty 2 and stock 250 give
    ''' TotalRequired 1000, ScheduleRequired 600 and Need 350. ProductionCutting is never filled
    ''' here, so ProductionRequired uses whatever the user typed in it.
    ''' </summary>
    Private Sub DataGridViewCutting_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewCutting.CellValueChanged
        If materialUpdating Then Exit Sub
        materialUpdating = True
        Try
            ' This check sits inside Try so that Finally still clears materialUpdating on this
            ' early exit; frmshown is 0 while ButtonAdd_Click loads a plan.
            If frmshown = 0 Then Exit Sub
            ' An empty item name blanks the quantities, stock and required columns.
            If DataGridViewCutting("ItemNameCutting", e.RowIndex).Value = "" Then
                DataGridViewCutting("OrderCutting", e.RowIndex).Value = ""
                DataGridViewCutting("ProductionCutting", e.RowIndex).Value = ""
                DataGridViewCutting("ScheduleCutting", e.RowIndex).Value = ""
                DataGridViewCutting("StockCutting", e.RowIndex).Value = ""
                DataGridViewCutting("TotalRequiredCutting", e.RowIndex).Value = ""
                DataGridViewCutting("ProductionRequiredCutting", e.RowIndex).Value = ""
                DataGridViewCutting("ScheduleRequiredCutting", e.RowIndex).Value = ""
            Else
                ' Single quotes are doubled so the name can sit inside the quoted SQL literals
                ' below, and the & "" turns a Nothing cell value into an empty string first.
                Dim itemName As String = Replace(DataGridViewCutting("ItemNameCutting", e.RowIndex).Value & "", "'", "''")
                Dim styleNo As String = Replace(LabelStyleNo.Text, "'", "''")
                ' The order and schedule quantities come from DataGridView1's current row, so that
                ' row must be the plan line these materials belong to; Val turns a blank or
                ' non-numeric cell into 0.
                DataGridViewCutting("OrderCutting", e.RowIndex).Value = Val(DataGridView1("Qty", DataGridView1.CurrentRow.Index).Value)
                DataGridViewCutting("ScheduleCutting", e.RowIndex).Value = Val(DataGridView1("ScheduleQty", DataGridView1.CurrentRow.Index).Value)
                DataGridViewCutting("StockCutting", e.RowIndex).Value = Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "ItemStockInHand", "select top 1 ItemStockInHand from scm_items Where ItemName='" & itemName & "'"))
                DataGridViewCutting("TotalRequiredCutting", e.RowIndex).Value = Val(DataGridViewCutting("OrderCutting", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & itemName & "' and ItemType='Raw' and s.StyleNo='" & styleNo & "'"))
                DataGridViewCutting("ProductionRequiredCutting", e.RowIndex).Value = Val(DataGridViewCutting("ProductionCutting", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & itemName & "' and ItemType='Raw' and s.StyleNo='" & styleNo & "'"))
                DataGridViewCutting("ScheduleRequiredCutting", e.RowIndex).Value = Val(DataGridViewCutting("ScheduleCutting", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & itemName & "' and ItemType='Raw' and s.StyleNo='" & styleNo & "'"))
            End If
            ' Runs in both branches; after blanking, Val("") is 0 for both terms, so Need becomes
            ' 0. A positive Need means the scheduled requirement exceeds stock, and a negative one
            ' means stock covers it with room to spare.
            DataGridViewCutting("NeedCutting", e.RowIndex).Value = Val(DataGridViewCutting("ScheduleRequiredCutting", e.RowIndex).Value) - Val(DataGridViewCutting("StockCutting", e.RowIndex).Value)
            ' Only an edit in column 1 triggers the duplicate check. The edited row itself is
            ' removed, not the earlier match, and the loop stops at the first match, so indices
            ' shifted by the removal are never read.
            If e.ColumnIndex = 1 Then
                For row As Integer = 0 To DataGridViewCutting.Rows.Count - 1
                    If row <> e.RowIndex And DataGridViewCutting.Item(1, row).Value = DataGridViewCutting.Item(1, e.RowIndex).Value Then
                        DataGridViewCutting.Rows.RemoveAt(e.RowIndex)
                        Exit For
                    End If
                Next
            End If
            ' Each row becomes columns 0 to 9, each followed by '#', then a line break; values A
            ' to J give "A#B#C#D#E#F#G#H#I#J#" and a newline. Blank cells leave empty fields
            ' between the marks, so field positions stay fixed.
            Dim Material As String = ""
            With DataGridViewCutting
                For row As Integer = 0 To DataGridViewCutting.Rows.Count - 1
                    Material = Material & .Item(0, row).Value & "#" & .Item(1, row).Value & "#" & .Item(2, row).Value & "#" & .Item(3, row).Value & "#" & .Item(4, row).Value & "#" & .Item(5, row).Value & "#" & .Item(6, row).Value & "#" & .Item(7, row).Value & "#" & .Item(8, row).Value & "#" & .Item(9, row).Value & "#" & vbNewLine
                Next
            End With
            ' Replaces the whole CuttingItems text of the current schedule row, so the column
            ' always mirrors the grid as it now stands, without any row just removed.
            DataGridView1("CuttingItems", DataGridView1.CurrentRow.Index).Value = Material

        Catch ex As Exception
            ' Any error, such as DataGridView1 having no current row, is shown here and ends the
            ' handler; cells written before the error keep their new values.
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        Finally
            materialUpdating = False
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the cutting handler, except that RequiredQty is taken for ItemType 'Sewing'
    ''' and the result is stored in SwingItems.
    ''' </summary>
    Private Sub DataGridViewSwing_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSwing.CellValueChanged
        If materialUpdating Then Exit Sub
        materialUpdating = True
        Try
            If frmshown = 0 Then Exit Sub
            If DataGridViewSwing("ItemNameSwing", e.RowIndex).Value = "" Then
                DataGridViewSwing("OrderSwing", e.RowIndex).Value = ""
                DataGridViewSwing("ProductionSwing", e.RowIndex).Value = ""
                DataGridViewSwing("ScheduleSwing", e.RowIndex).Value = ""
                DataGridViewSwing("StockSwing", e.RowIndex).Value = ""
                DataGridViewSwing("TotalRequiredSwing", e.RowIndex).Value = ""
                DataGridViewSwing("ProductionRequiredSwing", e.RowIndex).Value = ""
                DataGridViewSwing("ScheduleRequiredSwing", e.RowIndex).Value = ""
            Else
                Dim itemName As String = Replace(DataGridViewSwing("ItemNameSwing", e.RowIndex).Value & "", "'", "''")
                Dim styleNo As String = Replace(LabelStyleNo.Text, "'", "''")
                DataGridViewSwing("OrderSwing", e.RowIndex).Value = Val(DataGridView1("Qty", DataGridView1.CurrentRow.Index).Value)
                DataGridViewSwing("ScheduleSwing", e.RowIndex).Value = Val(DataGridView1("ScheduleQty", DataGridView1.CurrentRow.Index).Value)
                DataGridViewSwing("StockSwing", e.RowIndex).Value = Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "ItemStockInHand", "select top 1 ItemStockInHand from scm_items Where ItemName='" & itemName & "'"))
                DataGridViewSwing("TotalRequiredSwing", e.RowIndex).Value = Val(DataGridViewSwing("OrderSwing", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & itemName & "' and ItemType='Sewing' and s.StyleNo='" & styleNo & "'"))
                DataGridViewSwing("ProductionRequiredSwing", e.RowIndex).Value = Val(DataGridViewSwing("ProductionSwing", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & itemName & "' and ItemType='Sewing' and s.StyleNo='" & styleNo & "'"))
                DataGridViewSwing("ScheduleRequiredSwing", e.RowIndex).Value = Val(DataGridViewSwing("ScheduleSwing", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & itemName & "' and ItemType='Sewing' and s.StyleNo='" & styleNo & "'"))
            End If
            ' As in the cutting grid, a blanked row gets Need 0, because both terms read as 0.
            DataGridViewSwing("NeedSwing", e.RowIndex).Value = Val(DataGridViewSwing("ScheduleRequiredSwing", e.RowIndex).Value) - Val(DataGridViewSwing("StockSwing", e.RowIndex).Value)
            ' Duplicate check on column 1 only; the edited row is the one removed.
            If e.ColumnIndex = 1 Then
                For row As Integer = 0 To DataGridViewSwing.Rows.Count - 1
                    If row <> e.RowIndex And DataGridViewSwing.Item(1, row).Value = DataGridViewSwing.Item(1, e.RowIndex).Value Then
                        DataGridViewSwing.Rows.RemoveAt(e.RowIndex)
                        Exit For
                    End If
                Next
            End If
            Dim Material As String = ""
            With DataGridViewSwing
                For row As Integer = 0 To DataGridViewSwing.Rows.Count - 1
                    Material = Material & .Item(0, row).Value & "#" & .Item(1, row).Value & "#" & .Item(2, row).Value & "#" & .Item(3, row).Value & "#" & .Item(4, row).Value & "#" & .Item(5, row).Value & "#" & .Item(6, row).Value & "#" & .Item(7, row).Value & "#" & .Item(8, row).Value & "#" & .Item(9, row).Value & "#" & vbNewLine
                Next
            End With
            ' The whole Swing grid replaces the SwingItems text of the current schedule row.
            DataGridView1("SwingItems", DataGridView1.CurrentRow.Index).Value = Material

        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        Finally
            materialUpdating = False
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as the cutting handler, except that RequiredQty is taken for ItemType 'Finish'
    ''' and the result is stored in FinishingItems.
    ''' </summary>
    Private Sub DataGridViewFinishing_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewFinishing.CellValueChanged
        If materialUpdating Then Exit Sub
        materialUpdating = True
        Try
            If frmshown = 0 Then Exit Sub
            If DataGridViewFinishing("ItemNameFinishing", e.RowIndex).Value = "" Then
                DataGridViewFinishing("OrderFinishing", e.RowIndex).Value = ""
                DataGridViewFinishing("ProductionFinishing", e.RowIndex).Value = ""
                DataGridViewFinishing("ScheduleFinishing", e.RowIndex).Value = ""
                DataGridViewFinishing("StockFinishing", e.RowIndex).Value = ""
                DataGridViewFinishing("TotalRequiredFinishing", e.RowIndex).Value = ""
                DataGridViewFinishing("ProductionRequiredFinishing", e.RowIndex).Value = ""
                DataGridViewFinishing("ScheduleRequiredFinishing", e.RowIndex).Value = ""
            Else
                Dim itemName As String = Replace(DataGridViewFinishing("ItemNameFinishing", e.RowIndex).Value & "", "'", "''")
                Dim styleNo As String = Replace(LabelStyleNo.Text, "'", "''")
                DataGridViewFinishing("OrderFinishing", e.RowIndex).Value = Val(DataGridView1("Qty", DataGridView1.CurrentRow.Index).Value)
                DataGridViewFinishing("ScheduleFinishing", e.RowIndex).Value = Val(DataGridView1("ScheduleQty", DataGridView1.CurrentRow.Index).Value)
                DataGridViewFinishing("StockFinishing", e.RowIndex).Value = Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "ItemStockInHand", "select top 1 ItemStockInHand from scm_items Where ItemName='" & itemName & "'"))
                DataGridViewFinishing("TotalRequiredFinishing", e.RowIndex).Value = Val(DataGridViewFinishing("OrderFinishing", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & itemName & "' and ItemType='Finish' and s.StyleNo='" & styleNo & "'"))
                DataGridViewFinishing("ProductionRequiredFinishing", e.RowIndex).Value = Val(DataGridViewFinishing("ProductionFinishing", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & itemName & "' and ItemType='Finish' and s.StyleNo='" & styleNo & "'"))
                DataGridViewFinishing("ScheduleRequiredFinishing", e.RowIndex).Value = Val(DataGridViewFinishing("ScheduleFinishing", e.RowIndex).Value) * Val(RegisterMicrosoftVisualStudio.GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & itemName & "' and ItemType='Finish' and s.StyleNo='" & styleNo & "'"))
            End If
            ' Need is ScheduleRequired minus stock, and 0 when the item name is blank.
            DataGridViewFinishing("NeedFinishing", e.RowIndex).Value = Val(DataGridViewFinishing("ScheduleRequiredFinishing", e.RowIndex).Value) - Val(DataGridViewFinishing("StockFinishing", e.RowIndex).Value)
            ' Duplicate check on column 1 only; the edited row is the one removed.
            If e.ColumnIndex = 1 Then
                For row As Integer = 0 To DataGridViewFinishing.Rows.Count - 1
                    If row <> e.RowIndex And DataGridViewFinishing.Item(1, row).Value = DataGridViewFinishing.Item(1, e.RowIndex).Value Then
                        DataGridViewFinishing.Rows.RemoveAt(e.RowIndex)
                        Exit For
                    End If
                Next
            End If
            Dim Material As String = ""
            With DataGridViewFinishing
                For row As Integer = 0 To DataGridViewFinishing.Rows.Count - 1
                    Material = Material & .Item(0, row).Value & "#" & .Item(1, row).Value & "#" & .Item(2, row).Value & "#" & .Item(3, row).Value & "#" & .Item(4, row).Value & "#" & .Item(5, row).Value & "#" & .Item(6, row).Value & "#" & .Item(7, row).Value & "#" & .Item(8, row).Value & "#" & .Item(9, row).Value & "#" & vbNewLine
                Next
            End With
            ' The whole finishing grid replaces the FinishingItems text of the current schedule
            ' row.
            DataGridView1("FinishingItems", DataGridView1.CurrentRow.Index).Value = Material

        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        Finally
            materialUpdating = False
        End Try
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ' Zero makes all three grid handlers return at once, so the cell writes made while
        ' AddSchedulePlan loads the plan do not recompute quantities or rewrite the item columns.
        ' The value goes back to 1 afterwards, and an empty plan number loads nothing.
        frmshown = 0
        If TextBoxPlanNumber.Text <> "" Then
            AddSchedulePlan(TextBoxPlanNumber.Text)
        End If
        frmshown = 1
    End Sub

    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        ' Walks from the last row back, so removing a row does not shift the rows still to be
        ' checked; every row whose PlanNo equals the text box is removed.
        For row As Integer = DataGridView1.Rows.Count - 1 To 0 Step -1
            If DataGridView1("PlanNo", row).Value = TextBoxPlanNumber.Text Then
                DataGridView1.Rows.RemoveAt(row)
            End If
        Next
    End Sub

    Private Sub ButtonProductionScheduleReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonProductionScheduleReport.Click
        ' The schedule number is passed exactly as typed, with no check for an empty box.
        ProductionScheduleReport(TextBoxScheduleNo.Text)
    End Sub

End Class
