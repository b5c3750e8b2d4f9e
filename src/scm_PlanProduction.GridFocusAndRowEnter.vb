' Keeps the first grid unusable until a buyer is named, and numbers the rows of four grids as they
' are entered; each grid writes to its own serial column, so the handlers share no state.
Partial Public Class scm_PlanProduction
    Inherits System.Windows.Forms.Form

    Private Sub DataGridView1_GotFocus(sender As System.Object, e As System.EventArgs) Handles DataGridView1.GotFocus
        ' While frmshown is 0, the buyer check is skipped and no message appears.
        If frmshown = 0 Then Exit Sub
        If ComboBoxBuyer.Text = "" Then
            ' Focus returns to the buyer box before the message is shown.
            ComboBoxBuyer.Focus()
            MessageBox.Show("Provide Buyer Name.")
            Exit Sub
        Else
        End If
    End Sub
    Private Sub DataGridView1_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Row indexes start at zero, so the row at index 2 gets serial 3; a row's serial is
        ' written only when that row is entered.
        DataGridView1("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub


    Private Sub DataGridViewCutting_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewCutting.RowEnter
        DataGridViewCutting("SNCutting", e.RowIndex).Value = e.RowIndex + 1
    End Sub

    Private Sub DataGridViewSwing_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewSwing.RowEnter
        DataGridViewSwing("SNSwing", e.RowIndex).Value = e.RowIndex + 1
    End Sub

    Private Sub DataGridViewFinishing_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewFinishing.RowEnter
        DataGridViewFinishing("SNFinishing", e.RowIndex).Value = e.RowIndex + 1
    End Sub


End Class
