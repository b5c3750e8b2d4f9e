Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    ''' <summary>The clicked column of the stock list is the one TextBoxSearchValue searches.</summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        If e.RowIndex = -1 OrElse e.ColumnIndex = -1 Then Exit Sub
        GroupBoxSearch.Text = "Search by - " & DataGridView2.Columns(e.ColumnIndex).HeaderText
        col = e.ColumnIndex
    End Sub

    ''' <summary>The form's own stock list and report data go with it.</summary>
    Private Sub SalesLotWise_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        dsSales.Dispose()
        oRpt = Nothing
        oRptPOS = Nothing
        oRptChallan = Nothing
    End Sub

    ''' <summary>Coming back to the sale screen puts the cursor in the item code box, ready to scan.</summary>
    Private Sub SalesLotWise_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        TextBoxItemCode.Focus()
    End Sub

    Private Sub btnSave_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub
End Class
