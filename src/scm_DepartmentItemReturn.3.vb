Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_DepartmentItemReturn
    Inherits System.Windows.Forms.Form

    Private Sub scm_DepartmentItemReturn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState() = FormWindowState.Maximized
        ' Every table is removed from ds before the lists are reloaded, so tables from an earlier
        ' load of this form are not left behind.
        ds.Tables.Clear()
        ' The configured name is chosen by exact match on the combo's display text. If the text
        ' matches none of the three strings, LabelDepartment keeps whatever text it already had.
        If ComboBoxDepartment.Text = "Department 1" Then
            ' Each department reads its own column of DefaultSettingSCM, for example Dept2Name for
            ' "Department 2".
            LabelDepartment.Text = GetSingleData("DefaultSettingSCM", "Dept1Name", "select Dept1Name from DefaultSettingSCM")
        End If
        If ComboBoxDepartment.Text = "Department 2" Then
            LabelDepartment.Text = GetSingleData("DefaultSettingSCM", "Dept2Name", "select Dept2Name from DefaultSettingSCM")
        End If
        If ComboBoxDepartment.Text = "Department 3" Then
            LabelDepartment.Text = GetSingleData("DefaultSettingSCM", "Dept3Name", "select Dept3Name from DefaultSettingSCM")
        End If
        With ComboBoxProductName
            ' The name given must match the grid column's Name, because a name that matches no
            ' column gives Nothing and reading .Width then throws. The width is copied only once
            ' here, so resizing the column later leaves the combo at its old width.
            .Width = DataGridView1.Columns("dgvProductName").Width


        End With

        ' Both loads run only after ds has been cleared.
        FillProductList()
        DisplayData()

    End Sub

End Class
