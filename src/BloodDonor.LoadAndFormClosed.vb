' When the form loads it calls PopulateLocalCombos and selects the first sex entry; when it closes
' with Checker equal to 1, it copies the donor id into localTextBox and shows any exception's
' message.
Partial Public Class BloodDonor
    Inherits System.Windows.Forms.Form

    Private Sub NewDonor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If Checker = 1 Then

            Try

                If IsDBNull(TextBoxDonorId.Text) = False Then
                    localTextBox.Text = TextBoxDonorId.Text.ToString
                End If

                Me.Close()

            Catch ex As Exception

                MessageBox.Show(ex.Message)

            End Try

        End If

    End Sub
  
    Private Sub Donor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PopulateLocalCombos()
        ' Index 0 needs ComboBoxSex to hold at least one item by this point, or setting it throws.
        ComboBoxSex.SelectedIndex = 0
    End Sub
  
End Class
