Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Finds sales invoices of a date range and prints the chosen one again as a duplicate.
''' </summary>
Public Class SearchInvoice

    ''' <summary>
    ''' The invoice report is built by the sales screen's PrintReport: the open sales screen is used,
    ''' else one is created for it.
    ''' </summary>
    Public Sub PrintReport(ByVal SalesDatetime As String, ByVal InvNumber As String, ByVal PadPrint As Boolean, ByVal PosPrint As Boolean, ByVal ReportText As String, ByRef MDIForm As Form, ByVal AutoPrint As Boolean, Optional ByVal TrackNumber As String = "")
        Dim Sales As SalesLotWise = Application.OpenForms.OfType(Of SalesLotWise)().FirstOrDefault()
        If Sales Is Nothing Then Sales = New SalesLotWise
        Sales.PrintReport(SalesDatetime, InvNumber, PadPrint, PosPrint, ReportText, MDIForm, AutoPrint, TrackNumber)
    End Sub

    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Try
            ' Style 121 keeps the milliseconds, so the text matches SALES_DATE exactly when the
            ' invoice is printed.
            SqlText = "select INVOICE_NUMBER, convert(varchar(30),SALES_DATE,121) as SALES_DATE, CustomerName, ENTRY_BY from SALES where SALES_DATE>=? and SALES_DATE<=? and INVOICE_NUMBER like ? order by SALES_DATE desc"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.Add("@DateFrom", OleDbType.Date).Value = DateTimePickerDateFrom.Value.Date
            cmd.Parameters.Add("@DateTo", OleDbType.Date).Value = DateTimePickerDateTo.Value.Date.AddDays(1).AddSeconds(-1)
            cmd.Parameters.AddWithValue("@InvoiceNumber", "%" & TextBoxInvoiceNumber.Text.Trim & "%")
            da.SelectCommand = cmd
            If ds.Tables("SearchInvoice") IsNot Nothing Then ds.Tables("SearchInvoice").Clear()
            da.Fill(ds, "SearchInvoice")
            DataGridView1.DataSource = ds.Tables("SearchInvoice")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        If DataGridView1.CurrentRow Is Nothing Then
            MessageBox.Show("Select Invoice", belnelor)
            Exit Sub
        End If
        Dim ReportParent As Form = MdiParent
        PrintReport(CStr(DataGridView1.CurrentRow.Cells("SALES_DATE").Value), CStr(DataGridView1.CurrentRow.Cells("INVOICE_NUMBER").Value), CheckBoxPadPrint.Checked, CheckBoxPOSPrint.Checked, "Duplicate", ReportParent, False)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then ButtonPrint.PerformClick()
    End Sub
End Class
