''' <summary>
''' Finds typed text in one column of a caller's grid; getGridColumnValues must run before the
''' search button, which selects the first matching row and closes the form.
''' </summary>
Public Class FormSearchValue
    Dim dgv As DataGridView
    Dim Col As Integer

    Public Sub getGridColumnValues(ByRef cdgv As DataGridView, ByVal ccol As Integer)

        dgv = cdgv
        Col = ccol

    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        If TextBoxSearchValue.Text = "" Then
            MessageBox.Show("Provide Value")
            Exit Sub
        End If

        Try
            For r = 0 To dgv.Rows.Count - 1
                ' Both sides are upper-cased for a case-insensitive substring match; characters
                ' such as ?, # and [ in the typed text act as Like pattern characters, not
                ' literals.
                If dgv(Col, r).Value IsNot Nothing AndAlso dgv(Col, r).Value.ToString.ToUpper Like ("*" + TextBoxSearchValue.Text.ToUpper + "*") Then
                    Me.Close()
                    dgv.CurrentCell = dgv.Item(Col, r)
                    dgv.Rows(r).Selected = True
                    Exit Sub
                End If
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed "[", finds no value.
        End Try

        MessageBox.Show("Value no found")


    End Sub
End Class
