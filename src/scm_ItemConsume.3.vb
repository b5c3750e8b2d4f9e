Imports System.Data.SqlClient
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio


Partial Public Class scm_ItemConsume
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the screen on opening: maximizes it, resets the data tables, sizes the product
    ''' combo, fills the product list and shows the existing records.
    ''' </summary>
    Private Sub scm_ItemConsume_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' Clears every table in ds, not just those of this screen, so tables left by an earlier
        ' load do not pile up; it runs before the fill calls so anything they add starts from an
        ' empty set.
        ds.Tables.Clear()

        ' The combo width is copied once at load, so later resizing of the column is not followed.
        ' Renaming the column breaks this line, because the name lookup then returns Nothing.
        ComboBoxProductName.Width = DataGridView1.Columns("dgvProductName").Width

        ''Combo Fill
        FillProductList()
        DisplayData()

    End Sub
End Class
