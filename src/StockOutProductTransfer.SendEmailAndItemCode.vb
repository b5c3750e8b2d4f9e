Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockOutProductTransfer
    Inherits System.Windows.Forms.Form

    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        Send_File_Transfer_EMail()
    End Sub

    Private Sub ButtonStock_Click(sender As Object, e As EventArgs) Handles ButtonStock.Click
        ShowItemStock(TextBoxItemCode.Text)
    End Sub

    ''' <summary>
    ''' The quantities issued from the lots of the item clicked (DataGridView2) become its batch,
    ''' batch quantity and receive date lists, which the save takes out lot by lot, and its quantity.
    ''' </summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        If e.RowIndex < 0 OrElse DataGridView2.Columns(e.ColumnIndex).Name <> "dgvIssueQuantity" OrElse DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim lots = DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso Val(r.Cells("dgvIssueQuantity").Value & "") > 0).ToList()
        With DataGridView1.CurrentRow
            .Cells("Batch").Value = String.Join(",", lots.Select(Function(r) r.Cells("dgvBATCH").Value & ""))
            .Cells("BatchQuantity").Value = String.Join(",", lots.Select(Function(r) Val(r.Cells("dgvIssueQuantity").Value & "").ToString()))
            .Cells("BatchReceiveDate").Value = String.Join(",", lots.Select(Function(r) r.Cells("dgvRECEIVE_DATE").Value & ""))
            .Cells("Qty").Value = lots.Sum(Function(r) Val(r.Cells("dgvIssueQuantity").Value & ""))
        End With
    End Sub

    ''' <summary>The transfer clicked is the one the challan print and data file use.</summary>
    Private Sub DataGridViewMaterialReceive_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellClick
        If e.RowIndex < 0 Then Exit Sub
        TextBoxChallanNo.Text = DataGridViewMaterialReceive("CHALLAN_NUMBER", e.RowIndex).Value & ""
    End Sub

    Private Sub LabelFile_Click(sender As Object, e As EventArgs) Handles LabelFile.Click
        Using dialog As New SaveFileDialog With {.Filter = "Data File (*.xml)|*.xml", .FileName = TextBoxFile.Text}
            If dialog.ShowDialog() = DialogResult.OK Then TextBoxFile.Text = dialog.FileName
        End Using
    End Sub

    ''' <summary>Creating and mailing the data file need its name.</summary>
    Private Sub TextBoxFile_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFile.TextChanged
        ButtonCreateDataFile.Enabled = TextBoxFile.Text.Trim <> ""
        ButtonSendEmail.Enabled = TextBoxFile.Text.Trim <> ""
        CheckBoxAutoSend.Enabled = TextBoxFile.Text.Trim <> ""
    End Sub

    ''' <summary>An item code entered (scanned) adds a line for it, filled as a code typed into the line is.</summary>
    Private Sub TextBoxItemCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCode.KeyUp
        If e.KeyCode <> Keys.Enter OrElse TextBoxItemCode.Text.Trim = "" Then Exit Sub
        Dim row As Integer = DataGridView1.Rows.Add()
        DataGridView1("ProductCodeSearch", row).Value = TextBoxItemCode.Text.Trim
        If DataGridView1("ProductCode", row).Value & "" = "" Then
            DataGridView1.Rows.RemoveAt(row)
            MessageBox.Show("Item did not found.", belnelor)
        End If
        TextBoxItemCode.Text = ""
    End Sub
End Class
