Partial Public Class scm_PlanProductionSchedule

    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' The schedule's totals follow the quantities, cartons, CBM and weights of its lines.
        If e.RowIndex < 0 Then Exit Sub
        If {"Qty", "CTN", "CBM", "GrossWeight", "NetWeight"}.Contains(DataGridView1.Columns(e.ColumnIndex).Name) Then recalculateTotal(e.RowIndex)
    End Sub
End Class
