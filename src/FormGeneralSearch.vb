Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

''' <summary>
''' Lists the rows of a query. A double-click, Enter or Select hands the chosen row back in
''' gSearchValue as its cells joined by "#" (first column first), which callers read when focus
''' returns to their search button. Print prints the first ComboBoxNoofColumns columns under the
''' window title.
''' </summary>
Public Class FormGeneralSearch
    Dim SearchTable As DataTable
    Dim PrintRow As Integer

    ''' <summary>
    ''' Runs the query through the shared command and adapter and shows the rows as a dialog; its
    ''' ? markers take Values in order.
    ''' </summary>
    Public Sub PassQuery(ByVal Query As String, ByVal ParamArray Values() As Object)
        Try
            SqlText = Query
            cmd = New OleDbCommand(SqlText, Conn)
            For Each Value As Object In Values
                cmd.Parameters.AddWithValue("?", Value)
            Next
            da.SelectCommand = cmd
            ' Each query has its own columns, so the table of an earlier search is dropped, not cleared.
            If ds.Tables("GeneralSearch") IsNot Nothing Then ds.Tables.Remove("GeneralSearch")
            da.Fill(ds, "GeneralSearch")
            SearchTable = ds.Tables("GeneralSearch")
            DataGridView1.DataSource = SearchTable
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
        ShowDialog()
    End Sub

    Private Sub SelectRow()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim Values As New List(Of String)
        For Each Cell As DataGridViewCell In DataGridView1.CurrentRow.Cells
            Values.Add(If(Cell.Value Is Nothing OrElse IsDBNull(Cell.Value), "", Cell.Value.ToString))
        Next
        gSearchValue = String.Join("#", Values)
        Close()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then SelectRow()
    End Sub

    Private Sub DataGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SelectRow()
        End If
    End Sub

    Private Sub ButtonSelect_Click(sender As Object, e As EventArgs) Handles ButtonSelect.Click
        SelectRow()
    End Sub

    ''' <summary>
    ''' Keeps the rows where any column contains the typed text.
    ''' </summary>
    Private Sub TextBoxSearch_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearch.TextChanged
        If SearchTable Is Nothing Then Exit Sub
        Dim Filter As New List(Of String)
        For Each Col As DataColumn In SearchTable.Columns
            If Col.DataType IsNot GetType(Byte()) Then Filter.Add("Convert([" & Col.ColumnName & "], 'System.String') like '%" & TextBoxSearch.Text.Replace("'", "''") & "%'")
        Next
        ' Text the filter syntax can't take (such as * or [ inside the word) leaves the list as it is.
        Try
            SearchTable.DefaultView.RowFilter = If(TextBoxSearch.Text = "", "", String.Join(" or ", Filter))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonPrint_Click(sender As Object, e As EventArgs) Handles ButtonPrint.Click
        Dim Preview As New PrintPreviewDialog
        Preview.Document = PrintDocument1
        Preview.WindowState = FormWindowState.Maximized
        Preview.ShowDialog()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintRow = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        PrintGridPage(e, DataGridView1, Text, "", CInt(Val(ComboBoxNoofColumns.Text)), PrintRow)
    End Sub

    ''' <summary>
    ''' Draws the title, an optional second line, the headers and as many rows as fit, from RowIndex
    ''' on, of the first NoofColumns columns; RowIndex is left at the first row not yet printed.
    ''' </summary>
    Friend Shared Sub PrintGridPage(ByVal e As PrintPageEventArgs, ByVal Grid As DataGridView, ByVal Title As String, ByVal SubTitle As String, ByVal NoofColumns As Integer, ByRef RowIndex As Integer)
        Dim TextFont As New Font("Arial", 8), TitleFont As New Font("Arial", 11, FontStyle.Bold), HeaderFont As New Font("Arial", 8, FontStyle.Bold)
        Dim Cols As Integer = Math.Min(If(NoofColumns < 1, Grid.Columns.Count, NoofColumns), Grid.Columns.Count)
        Dim LineHeight As Single = TextFont.GetHeight(e.Graphics) + 4
        Dim Left As Single = e.MarginBounds.Left, Y As Single = e.MarginBounds.Top
        If Cols < 1 Then Exit Sub
        Dim ColWidth As Single = e.MarginBounds.Width / Cols

        e.Graphics.DrawString(Title, TitleFont, Brushes.Black, Left, Y)
        Y += TitleFont.GetHeight(e.Graphics) + 4
        If SubTitle <> "" Then
            e.Graphics.DrawString(SubTitle, TextFont, Brushes.Black, Left, Y)
            Y += LineHeight
        End If
        For c As Integer = 0 To Cols - 1
            e.Graphics.DrawString(Grid.Columns(c).HeaderText, HeaderFont, Brushes.Black, New RectangleF(Left + c * ColWidth, Y, ColWidth, LineHeight))
        Next
        Y += LineHeight
        e.Graphics.DrawLine(Pens.Black, Left, Y, e.MarginBounds.Right, Y)

        Do While RowIndex < Grid.Rows.Count
            If Not Grid.Rows(RowIndex).IsNewRow Then
                If Y + LineHeight > e.MarginBounds.Bottom Then
                    e.HasMorePages = True
                    Exit Sub
                End If
                For c As Integer = 0 To Cols - 1
                    e.Graphics.DrawString(CStr(Grid(c, RowIndex).FormattedValue), TextFont, Brushes.Black, New RectangleF(Left + c * ColWidth, Y, ColWidth, LineHeight))
                Next
                Y += LineHeight
            End If
            RowIndex += 1
        Loop
        e.HasMorePages = False
    End Sub
End Class
