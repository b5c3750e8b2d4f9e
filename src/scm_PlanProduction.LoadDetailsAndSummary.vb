' Loads and maintains the cutting, sewing ("Swing") and finishing material grids for the order row
' selected in DataGridView1. Each order row keeps its items per stage as text in its CuttingItems,
' SwingItems or FinishingItems cell. That text holds one record per line, each with eight
' "#"-separated fields: serial, item name, then quantities. LoadDetails parses the current row's
' text into the detail grids, and ShowSummary merges the same records from every order row into
' per-item totals. The cell-change handlers recompute a detail row, write the whole grid back into
' the order row's text, then rebuild that stage's summary, so that text cell is the state both
' paths share.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_PlanProduction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds all six stage grids from the order row that is current in DataGridView1. Any
    ''' failure, such as a record with fewer than eight "#" fields or no current row, is caught and
    ''' shown in a message box. That failure also leaves the later stages unloaded.
    ''' </summary>
    Private Sub LoadDetails()
        Try
            ' All six grids are cleared first, so a stage whose cell is empty ends up showing no
            ' rows.
            DataGridViewCutting.Rows.Clear()
            DataGridViewSwing.Rows.Clear()
            DataGridViewFinishing.Rows.Clear()
            DataGridViewCuttingSummary.Rows.Clear()
            DataGridViewSwingSummary.Rows.Clear()
            DataGridViewFinishingSummary.Rows.Clear()
            Dim Array As String()

            ' A cell with no value skips the stage, leaving its detail and summary grids empty.
            If IsNothing(DataGridView1.Item("CuttingItems", DataGridView1.CurrentRow.Index).Value) = False Then
                Array = DataGridView1.Item("CuttingItems", DataGridView1.CurrentRow.Index).Value.ToString().Split(vbCrLf)
                ' The writers end every record with vbCrLf, so the last piece after the split is
                ' only the trailing remainder and is skipped by stopping at UBound - 1.
                For i = 0 To UBound(Array) - 1
                    With DataGridViewCutting

                        ' Records with an empty item field are dropped; this also skips the blank
                        ' record written for a grid row that has no item.
                        If Array(i).Split("#")(1) <> "" Then
                            Dim r As Integer = .Rows.Add()
                            ' The serial shown is recomputed from the grid's row count after the
                            ' add rather than taken from the stored field 0.
                            .Item(0, r).Value = .Rows.Count - 1      'Sl No
                            .Item(1, r).Value = Array(i).Split("#")(1)    'Item
                            .Item(2, r).Value = Array(i).Split("#")(2)
                            .Item(3, r).Value = Array(i).Split("#")(3)
                            .Item(4, r).Value = Array(i).Split("#")(4)
                            .Item(5, r).Value = Array(i).Split("#")(5)
                            .Item(6, r).Value = Array(i).Split("#")(6)
                            .Item(7, r).Value = Array(i).Split("#")(7)
                        End If
                    End With
                Next
                ' The summary is rebuilt from all order rows, not just the one whose details were
                ' loaded.
                ShowSummary(DataGridViewCuttingSummary, "CuttingItems")
            End If

            If IsNothing(DataGridView1.Item("SwingItems", DataGridView1.CurrentRow.Index).Value) = False Then
                Array = DataGridView1.Item("SwingItems", DataGridView1.CurrentRow.Index).Value.ToString().Split(vbCrLf)
                For i = 0 To UBound(Array) - 1
                    With DataGridViewSwing

                        If Array(i).Split("#")(1) <> "" Then
                            Dim r As Integer = .Rows.Add()
                            .Item(0, r).Value = .Rows.Count - 1      'Sl No
                            .Item(1, r).Value = Array(i).Split("#")(1)    'Item
                            .Item(2, r).Value = Array(i).Split("#")(2)
                            .Item(3, r).Value = Array(i).Split("#")(3)
                            .Item(4, r).Value = Array(i).Split("#")(4)
                            .Item(5, r).Value = Array(i).Split("#")(5)
                            .Item(6, r).Value = Array(i).Split("#")(6)
                            .Item(7, r).Value = Array(i).Split("#")(7)
                        End If

                    End With
                Next
                ShowSummary(DataGridViewSwingSummary, "SwingItems")
            End If

            ' Finishing is parsed exactly like cutting and sewing, with the same eight-field
            ' layout.
            If IsNothing(DataGridView1.Item("FinishingItems", DataGridView1.CurrentRow.Index).Value) = False Then
                Array = DataGridView1.Item("FinishingItems", DataGridView1.CurrentRow.Index).Value.ToString().Split(vbCrLf)
                For i = 0 To UBound(Array) - 1
                    With DataGridViewFinishing

                        If Array(i).Split("#")(1) <> "" Then
                            Dim r As Integer = .Rows.Add()
                            .Item(0, r).Value = .Rows.Count - 1      'Sl No
                            .Item(1, r).Value = Array(i).Split("#")(1)    'Item
                            .Item(2, r).Value = Array(i).Split("#")(2)
                            .Item(3, r).Value = Array(i).Split("#")(3)
                            .Item(4, r).Value = Array(i).Split("#")(4)
                            .Item(5, r).Value = Array(i).Split("#")(5)
                            .Item(6, r).Value = Array(i).Split("#")(6)
                            .Item(7, r).Value = Array(i).Split("#")(7)
                        End If

                    End With
                Next
                ShowSummary(DataGridViewFinishingSummary, "FinishingItems")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Merges one stage's records from every order row into the summary grid, with one row per
    ''' distinct item name.
    ''' </summary>
    Private Sub ShowSummary(ByRef dgv As Windows.Forms.DataGridView, ByVal ItemType As String)
        Try
            ' The summary is always rebuilt from scratch, so repeated calls do not double the
            ' totals.
            dgv.Rows.Clear()
            ' The loop stops at Rows.Count - 2, so the last row of DataGridView1 is never read.
            For i = 0 To DataGridView1.Rows.Count - 2
                If IsNothing(DataGridView1.Item(ItemType, i).Value) = False Then
                    Dim Array As String()
                    Array = DataGridView1.Item(ItemType, i).Value.ToString().Split(vbCrLf)
                    For j = 0 To UBound(Array) - 1
                        If Array(j).Split("#")(1) <> "" Then
                            ' k runs one past the last summary row on purpose: reaching k =
                            ' Rows.Count means no existing row matched the item, and a new one is
                            ' added. The For bound is fixed at loop start, so after the add k
                            ' steps past it and the loop ends.
                            For k = 0 To dgv.Rows.Count
                                If k <> dgv.Rows.Count Then
                                    ' A match merges the record into that row. For example,
                                    ' records for the same item with order 100 and 50 and
                                    ' production 80 and 40 give 150 and 120.
                                    If dgv.Item(1, k).Value = Array(j).Split("#")(1) Then
                                        dgv.Item(2, k).Value = Val(dgv.Item(2, k).Value) + Val(Array(j).Split("#")(2))  'Order Qty
                                        dgv.Item(3, k).Value = Val(dgv.Item(3, k).Value) + Val(Array(j).Split("#")(3))  'Production Qty
                                        ' Stock is not summed; the row keeps the stock value from
                                        ' the first record seen for that item.
                                        dgv.Item(4, k).Value = Val(dgv.Item(4, k).Value)  'Stock Inhand
                                        dgv.Item(6, k).Value = Val(dgv.Item(6, k).Value) + Val(Array(j).Split("#")(6))  'Total Required
                                        dgv.Item(7, k).Value = Val(dgv.Item(7, k).Value) + Val(Array(j).Split("#")(7))  'Production Required
                                        ' Stopping at the first match keeps one record from being
                                        ' added to more than one row.
                                        Exit For

                                    End If
                                Else
                                    If k = dgv.Rows.Count Then
                                        dgv.Rows.Add()
                                        ' For a new row the serial is the row count just after the
                                        ' add.
                                        dgv.Item(0, dgv.Rows.Count - 1).Value = dgv.Rows.Count
                                        dgv.Item(1, dgv.Rows.Count - 1).Value = Array(j).Split("#")(1)  'Item
                                        dgv.Item(2, dgv.Rows.Count - 1).Value = Array(j).Split("#")(2)  'Order Qty
                                        dgv.Item(3, dgv.Rows.Count - 1).Value = Array(j).Split("#")(3)  'Production Qty
                                        dgv.Item(4, dgv.Rows.Count - 1).Value = Array(j).Split("#")(4)  'Stock Inhand
                                        dgv.Item(6, dgv.Rows.Count - 1).Value = Array(j).Split("#")(6)  'Total Required
                                        dgv.Item(7, dgv.Rows.Count - 1).Value = Array(j).Split("#")(7)  'Production Required
                                        ' The unit is looked up in scm_Items only when an item
                                        ' first appears. Single quotes in the name are doubled so
                                        ' the name stays inside the SQL string literal.
                                        dgv.Item(8, dgv.Rows.Count - 1).Value = GetSingleData("scm_Items", "ItemUnit", "Select top 1 ItemUnit from scm_Items where ItemName='" & Replace(Array(j).Split("#")(1), "'", "''") & "'")  'Unit

                                    End If
                                End If

                            Next
                        End If

                    Next
                End If

            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        ' Details load on header clicks only once frmshown is 1; earlier clicks do nothing.
        If frmshown = 1 Then
            LoadDetails()
        End If
    End Sub

    Private Sub ComboBoxProductName_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxProductName.SelectedIndexChanged
        ' The product code and the style list both follow the chosen product name, with quotes
        ' doubled for the SQL literals.
        TextBoxProductCode.Text = GetSingleData("scm_Products", "ProductCode", "select top 1 ProductCode from scm_Products Where ProductName='" & Replace(ComboBoxProductName.Text, "'", "''") & "'")
        SqlText = "select StyleNo from scm_Styles Where ProductName='" & Replace(ComboBoxProductName.Text, "'", "''") & "'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to an existing table, so the old style list is cleared first to keep
        ' styles from a previous product out of the combo.
        If ds.Tables("StyleNoSetup") IsNot Nothing Then
            ds.Tables("StyleNoSetup").Clear()
        End If
        da.Fill(ds, "StyleNoSetup")
        PopulateComboV2(ComboBoxStyleNo, ds.Tables("StyleNoSetup"), "StyleNo", "StyleNo")
    End Sub

    ''' <summary>
    ''' Recomputes one cutting row after an edit, stores the whole grid back into the current
    ''' order's CuttingItems text, and refreshes the cutting summary. Nothing runs while frmshown is
    ''' 0.
    ''' </summary>
    Private Sub DataGridViewCutting_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewCutting.CellValueChanged
        Try
            If frmshown = 0 Then Exit Sub
            ' A blank item clears order, production, stock and the two required columns.
            If DataGridViewCutting.Item("ItemNameCutting", e.RowIndex).Value = "" Then
                DataGridViewCutting.Item("OrderCutting", e.RowIndex).Value = ""
                DataGridViewCutting.Item("ProductionCutting", e.RowIndex).Value = ""
                DataGridViewCutting.Item("StockCutting", e.RowIndex).Value = ""
                DataGridViewCutting.Item("TotalRequiredCutting", e.RowIndex).Value = ""
                DataGridViewCutting.Item("ProductionRequiredCutting", e.RowIndex).Value = ""
            Else
                ' For a named item, order and production come from the current order row, and
                ' stock comes from scm_items.
                DataGridViewCutting.Item("OrderCutting", e.RowIndex).Value = Val(DataGridView1.Item("Qty", DataGridView1.CurrentRow.Index).Value)
                DataGridViewCutting.Item("ProductionCutting", e.RowIndex).Value = Val(DataGridView1.Item("ProductionQuantity", DataGridView1.CurrentRow.Index).Value)
                DataGridViewCutting.Item("StockCutting", e.RowIndex).Value = Val(GetSingleData("scm_items", "ItemStockInHand", "select top 1 ItemStockInHand from scm_items Where ItemName='" & Replace(CStr(DataGridViewCutting.Item("ItemNameCutting", e.RowIndex).Value), "'", "''") & "'"))
                ' Total required is the order quantity times the item's RequiredQty for the style
                ' in LabelStyleNo, counting only 'Raw' items. For example, order 500 × 1.5 gives
                ' 750. A missing match gives Val of the lookup, which makes the total 0.
                DataGridViewCutting.Item("TotalRequiredCutting", e.RowIndex).Value = Val(DataGridViewCutting.Item("OrderCutting", e.RowIndex).Value) * Val(GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & Replace(CStr(DataGridViewCutting.Item("ItemNameCutting", e.RowIndex).Value), "'", "''") & "' and ItemType='Raw' and s.StyleNo='" & Replace(LabelStyleNo.Text, "'", "''") & "'"))   'Total Required
                ' Production required uses the same per-unit quantity but multiplies the
                ' production quantity; for example, 400 × 1.5 gives 600.
                DataGridViewCutting.Item("ProductionRequiredCutting", e.RowIndex).Value = Val(DataGridViewCutting.Item("ProductionCutting", e.RowIndex).Value) * Val(GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & Replace(CStr(DataGridViewCutting.Item("ItemNameCutting", e.RowIndex).Value), "'", "''") & "' and ItemType='Raw' and s.StyleNo='" & Replace(LabelStyleNo.Text, "'", "''") & "'"))   'Production Required
            End If
            ' Need is production required minus stock; for example, 600 - 200 gives 400. For a
            ' blank item both are empty strings, so Val makes the need 0.
            DataGridViewCutting.Item("NeedCutting", e.RowIndex).Value = Val(DataGridViewCutting.Item("ProductionRequiredCutting", e.RowIndex).Value) - Val(DataGridViewCutting.Item("StockCutting", e.RowIndex).Value)  'Need
            ' Only an edit to the item column checks for duplicates. If another row already names
            ' the same item, the edited row is removed instead of being kept twice.
            If e.ColumnIndex = 1 Then
                For i = 0 To DataGridViewCutting.Rows.Count - 1
                    If i <> e.RowIndex And DataGridViewCutting.Item(1, i).Value = DataGridViewCutting.Item(1, e.RowIndex).Value Then
                        DataGridViewCutting.Rows.RemoveAt(e.RowIndex)
                        Exit For
                    End If
                Next
            End If
            Dim CuttingItems1 As String = ""
            With DataGridViewCutting
                For i = 0 To .Rows.Count - 1
                    ' Every grid row is written as fields 0 to 7, each followed by "#", and ends
                    ' with vbCrLf. This is the layout LoadDetails and ShowSummary split on, and
                    ' the trailing vbCrLf is why they skip the last split piece.
                    CuttingItems1 = CuttingItems1 & .Item(0, i).Value & "#" & .Item(1, i).Value & "#" & .Item(2, i).Value & "#" & .Item(3, i).Value & "#" & .Item(4, i).Value & "#" & .Item(5, i).Value & "#" & .Item(6, i).Value & "#" & .Item(7, i).Value & "#" & vbCrLf
                Next i
            End With
            ' Replacing the order row's text makes the grid the only source for this stage;
            ' whatever the text held before is overwritten.
            DataGridView1.Item("CuttingItems", DataGridView1.CurrentRow.Index).Value = CuttingItems1
            ' The summary reads the text just written, so it must run after the write-back.
            ShowSummary(DataGridViewCuttingSummary, "CuttingItems")
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors the cutting handler for the sewing grid and writes to SwingItems. Here the style
    ''' lookup counts only 'Sewing' items.
    ''' </summary>
    Private Sub DataGridViewSwing_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSwing.CellValueChanged
        Try
            If frmshown = 0 Then Exit Sub
            ' A blank item clears its order, production, stock and both required cells, which
            ' leaves the need at 0.
            If DataGridViewSwing.Item("ItemNameSwing", e.RowIndex).Value = "" Then
                DataGridViewSwing.Item("OrderSwing", e.RowIndex).Value = ""
                DataGridViewSwing.Item("ProductionSwing", e.RowIndex).Value = ""
                DataGridViewSwing.Item("StockSwing", e.RowIndex).Value = ""
                DataGridViewSwing.Item("TotalRequiredSwing", e.RowIndex).Value = ""
                DataGridViewSwing.Item("ProductionRequiredSwing", e.RowIndex).Value = ""
            Else
                DataGridViewSwing.Item("OrderSwing", e.RowIndex).Value = Val(DataGridView1.Item("Qty", DataGridView1.CurrentRow.Index).Value)
                DataGridViewSwing.Item("ProductionSwing", e.RowIndex).Value = Val(DataGridView1.Item("ProductionQuantity", DataGridView1.CurrentRow.Index).Value)
                DataGridViewSwing.Item("StockSwing", e.RowIndex).Value = Val(GetSingleData("scm_items", "ItemStockInHand", "select top 1 ItemStockInHand from scm_items Where ItemName='" & Replace(CStr(DataGridViewSwing.Item("ItemNameSwing", e.RowIndex).Value), "'", "''") & "'"))
                ' Both required values use the same RequiredQty of the style, restricted to
                ' 'Sewing' items, multiplied by the order and production quantities.
                DataGridViewSwing.Item("TotalRequiredSwing", e.RowIndex).Value = Val(DataGridViewSwing.Item("OrderSwing", e.RowIndex).Value) * Val(GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & Replace(CStr(DataGridViewSwing.Item("ItemNameSwing", e.RowIndex).Value), "'", "''") & "' and ItemType='Sewing' and s.StyleNo='" & Replace(LabelStyleNo.Text, "'", "''") & "'"))
                DataGridViewSwing.Item("ProductionRequiredSwing", e.RowIndex).Value = Val(DataGridViewSwing.Item("ProductionSwing", e.RowIndex).Value) * Val(GetSingleData("scm_items", "RequiredQty", "select top 1 RequiredQty from scm_Styles s inner join scm_StyleItems i on s.StyleNo=i.StyleNo Where Item='" & Replace(CStr(DataGridViewSwing.Item("ItemNameSwing", e.RowIndex).Value), "'", "''") & "' and ItemType='Sewing' and s.StyleNo='" & Replace(LabelStyleNo.Text, "'", "''") & "'"))
            End If
            DataGridViewSwing.Item("NeedSwing", e.RowIndex).Value = Val(DataGridViewSwing.Item("ProductionRequiredSwing", e.RowIndex).Value) - Val(DataGridViewSwing.Item("StockSwing", e.RowIndex).Value)  'Need
            ' As in cutting, a repeated item name in the item column removes the edited row before
            ' the grid is saved.
            If e.ColumnIndex = 1 Then
                For i = 0 To DataGridViewSwing.Rows.Count - 1
                    If i <> e.RowIndex And DataGridViewSwing.Item(1, i).Value = DataGridViewSwing.Item(1, e.RowIndex).Value Then
                        DataGridViewSwing.Rows.RemoveAt(e.RowIndex)
                        Exit For
                    End If
                Next
            End If

            Dim SwingItems1 As String = ""
            With DataGridViewSwing
                For i = 0 To .Rows.Count - 1
                    ' Records use the same eight-field "#" layout with a trailing vbCrLf, so
                    ' LoadDetails and ShowSummary can parse sewing the same way as cutting.
                    SwingItems1 = SwingItems1 & .Item(0, i).Value & "#" & .Item(1, i).Value & "#" & .Item(2, i).Value & "#" & .Item(3, i).Value & "#" & .Item(4, i).Value & "#" & .Item(5, i).Value & "#" & .Item(6, i).Value & "#" & .Item(7, i).Value & "#" & vbCrLf
                Next i
            End With
            ' The sewing text is written back to the current order row before the summary is
            ' rebuilt from all rows.
            DataGridView1.Item("SwingItems", DataGridView1.CurrentRow.Index).Value = SwingItems1
            ShowSummary(DataGridViewSwingSummary, "SwingItems")
        Catch ex As Exception
            MessageBox.Show(ex.Message, mazedatech)
        End Try
    End Sub

End Class
