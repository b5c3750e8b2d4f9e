Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' General search whose rows can be put in the order of any column. RecordName names the printed
''' document; with ShowDateInReport the DTPFrom to DTPTo range is printed under the title.
''' </summary>
Public Class FormGeneralSearchWithOrder
    ''' <summary>
    ''' Used only as the print document name; when it is empty, the window title is used instead.
    ''' </summary>
    Public RecordName As String = ""
    ''' <summary>
    ''' When True, every printed page gets a second line with both picker dates in dd/MM/yyyy.
    ''' </summary>
    Public ShowDateInReport As Boolean = False
    ''' <summary>
    ''' The table that the grid, sort and filter work on. It stays Nothing until PassQuery fills it,
    ''' and until then the sort and filter handlers return at once.
    ''' </summary>
    Dim SearchTable As DataTable
    ''' <summary>
    ''' The next grid row to print. BeginPrint resets it, and PrintGridPage moves it forward from
    ''' page to page.
    ''' </summary>
    Dim PrintRow As Integer

    ''' <summary>
    ''' Takes no parameter values, so the query text must be complete as passed. On failure the
    ''' error shows and the dialog does not open.
    ''' </summary>
    Public Sub PassQuery(ByVal Query As String)
        Try
            SqlText = Query
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            ' The earlier table is removed so that Fill builds a new schema from this query's
            ' columns.
            If ds.Tables("GeneralSearchWithOrder") IsNot Nothing Then ds.Tables.Remove("GeneralSearchWithOrder")
            da.Fill(ds, "GeneralSearchWithOrder")
            SearchTable = ds.Tables("GeneralSearchWithOrder")
            DataGridView1.DataSource = SearchTable
            ' The order-by choices are rebuilt from the columns of the current query.
            ComboBoxOrderBy.Items.Clear()
            For Each Col As DataColumn In SearchTable.Columns
                ComboBoxOrderBy.Items.Add(Col.ColumnName)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        ShowDialog()
    End Sub

    ''' <summary>
    ''' Wired to both the column list and the Descending box, so ticking the box re-sorts by the
    ''' chosen column. With no column chosen, nothing changes.
    ''' </summary>
    Private Sub ComboBoxOrderBy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxOrderBy.SelectedIndexChanged, CheckBoxDescending.CheckedChanged
        If SearchTable Is Nothing OrElse ComboBoxOrderBy.Text = "" Then Exit Sub
        ' Brackets let column names with spaces sort; for example, Track No with Descending ticked
        ' gives [Track No] DESC.
        SearchTable.DefaultView.Sort = "[" & ComboBoxOrderBy.Text & "]" & If(CheckBoxDescending.Checked, " DESC", "")
    End Sub

    Private Sub TextBoxSearch_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearch.TextChanged
        If SearchTable Is Nothing Then Exit Sub
        Dim Filter As New List(Of String)
        For Each Col As DataColumn In SearchTable.Columns
            ' Binary columns are skipped. Every other column becomes one LIKE test, and the tests
            ' are joined with or; for example, ab on columns A and B matches a row if either
            ' column contains ab. Quotes are doubled so the typed text stays inside the literal.
            If Col.DataType IsNot GetType(Byte()) Then Filter.Add("Convert([" & Col.ColumnName & "], 'System.String') like '%" & TextBoxSearch.Text.Replace("'", "''") & "%'")
        Next
        ' If the filter parser rejects the text, such as a * or [ in the middle of the word, the
        ' exception is swallowed and the previous filter stays.
        Try
            SearchTable.DefaultView.RowFilter = If(TextBoxSearch.Text = "", "", String.Join(" or ", Filter))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SelectRow()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim Values As New List(Of String)
        For Each Cell As DataGridViewCell In DataGridView1.CurrentRow.Cells
            ' Null cells become empty strings so each # position still lines up with its column;
            ' for example, cells 5, null and X give 5##X.
            Values.Add(If(Cell.Value Is Nothing OrElse IsDBNull(Cell.Value), "", Cell.Value.ToString))
        Next
        gSearchValue = String.Join("#", Values)
        Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then SelectRow()
    End Sub

    Private Sub ButtonSelect_Click(sender As Object, e As EventArgs) Handles ButtonSelect.Click
        SelectRow()
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        ' Sets the document name shown by the preview and print queue.
        PrintDocument1.DocumentName = If(RecordName = "", Text, RecordName)
        Dim Preview As New PrintPreviewDialog
        Preview.Document = PrintDocument1
        Preview.WindowState = FormWindowState.Maximized
        Preview.ShowDialog()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintRow = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim DateLine As String = If(ShowDateInReport, "From " & DTPFrom.Value.ToString("dd/MM/yyyy") & " To " & DTPTo.Value.ToString("dd/MM/yyyy"), "")
        ' A column count that is 0 or not numeric gives Val 0, so every column prints.
        FormGeneralSearch.PrintGridPage(e, DataGridView1, Text, DateLine, CInt(Val(ComboBoxNoofColumns.Text)), PrintRow)
    End Sub
End Class
