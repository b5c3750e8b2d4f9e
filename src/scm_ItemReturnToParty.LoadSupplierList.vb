' On load, fills the supplier combo box with party names, titles the search box after the grid's
' first column, maximizes the form and focuses the product code box.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports System.Data.OleDb

Partial Public Class scm_ItemReturnToParty
    Inherits System.Windows.Forms.Form

    Private Sub scm_ItemReturnToParty_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' The UNION adds one blank name as a choice and removes duplicate names.
        SqlText = "SELECT '' as PARTY_NAME UNION SELECT distinct PARTY_NAME FROM PARTY"
        da.SelectCommand = New OleDbCommand(SqlText, Conn)
        ' Clearing first stops Fill from appending the names a second time.
        If ds.Tables("SupplierName") IsNot Nothing Then ds.Tables("SupplierName").Clear()
        da.Fill(ds, "SupplierName")
        If ds.Tables("SupplierName").Rows.Count > 0 Then
            PopulateCombo(Me.ComboBoxSupplierName, ds, "SupplierName", "PARTY_NAME")
        End If

        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(0).HeaderText
        Me.WindowState = FormWindowState.Maximized
        Me.ActiveControl = Me.txtProductCode
    End Sub

End Class
