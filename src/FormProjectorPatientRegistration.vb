''' <summary>
''' Patient-facing copy of the registration screen, shown on a second screen. The registration
''' form pushes its values in by control name and copies its bill rows into DataGridView2.
''' </summary>
Public Class FormProjectorPatientRegistration

    Public Sub New()
        InitializeComponent()
        ' The bill grid takes the columns of the open registration form's bill grid, because that
        ' form adds clones of its own rows here.
        For Each f As PMS_AppointmentSinglePage In Application.OpenForms.OfType(Of PMS_AppointmentSinglePage)()
            CopyColumns(f.DataGridViewItemBill, DataGridView2)
            Exit For
        Next
    End Sub

    Public Sub UpdateTextBoxValue(ByVal value As String, ByVal name As String)
        SetControlText(name, value)
    End Sub

    Public Sub UpdateLabelValue(ByVal value As String, ByVal name As String)
        SetControlText(name, value)
    End Sub

    Public Sub UpdateComboboxValue(ByVal value As String, ByVal name As String)
        SetControlText(name, value)
    End Sub

    ''' <summary>
    ''' An unknown name is ignored.
    ''' </summary>
    Private Sub SetControlText(ByVal name As String, ByVal value As String)
        Dim Found() As Control = Controls.Find(name, True)
        If Found.Length > 0 Then Found(0).Text = value
    End Sub

    ''' <summary>
    ''' Puts the values of a bill row at RowIndex of the named grid, adding the row when the grid is
    ''' shorter.
    ''' </summary>
    Public Sub DataGridRowsAdd(ByVal Row As DataGridViewRow, ByVal RowIndex As Integer, ByVal GridName As String)
        Dim Found() As Control = Controls.Find(GridName, True)
        If Found.Length = 0 OrElse Not TypeOf Found(0) Is DataGridView Then Exit Sub
        Dim Grid As DataGridView = CType(Found(0), DataGridView)
        If Row.DataGridView IsNot Nothing Then CopyColumns(Row.DataGridView, Grid)
        Dim Values(Row.Cells.Count - 1) As Object
        For c As Integer = 0 To Row.Cells.Count - 1
            Values(c) = Row.Cells(c).Value
        Next
        If RowIndex < Grid.Rows.Count Then
            Grid.Rows(RowIndex).SetValues(Values)
        Else
            Grid.Rows.Add(Values)
        End If
    End Sub

    Private Sub CopyColumns(ByVal Source As DataGridView, ByVal Target As DataGridView)
        If Target.Columns.Count > 0 Then Exit Sub
        For Each Col As DataGridViewColumn In Source.Columns
            Dim NewCol As DataGridViewColumn = CType(Col.Clone(), DataGridViewColumn)
            NewCol.ReadOnly = True
            Target.Columns.Add(NewCol)
        Next
    End Sub
End Class
