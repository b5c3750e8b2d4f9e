' Shows a branch's inventory stock status with purchase and sales stock values, either in a grid
' or as a Crystal Reports preview. For a head office, it also builds one daily sales report across
' every branch database. The load handler fills the branch list and reads the company type, which
' decides whether queries first switch to a branch database. The show and preview handlers build
' the same stored-procedure call into the StockDetails table of ds. Clicking a grid cell picks the
' column that the search box filters on.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Public Class InventoryStockStatus
    ''' <summary>
    ''' Index of the grid column the search box filters. It starts at the first column and changes
    ''' when a cell is clicked.
    ''' </summary>
    Dim col As Integer = 0
    Private Sub InventoryStockStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Removes every table from ds so the fills below start from new tables.
        Me.WindowState = FormWindowState.Maximized : ds.Tables.Clear()
        ' The text is later compared upper-cased with HEAD OFFICE, so any letter case counts as a
        ' head office.
        TextBoxCompanyType.Text = GetSingleData("Company", "COMPANY_BRANCH", "select Top 1 COMPANY_BRANCH from Company")
        ' Only branches with a database name are listed, because head-office queries switch to
        ' that database by name.
        SqlText = "select BRANCH_TITLE from Branches Where BRANCH_DB_NAME is not null"
        cmd = New OleDb.OleDbCommand(SqlText, Conn) : da.SelectCommand = cmd : If Not ds.Tables("Company_Branch") Is Nothing Then ds.Tables("Company_Branch").Clear()
        da.Fill(ds, "Company_Branch") : PopulateComboV2(ComboBoxStatusOf, ds.Tables("Company_Branch"), "BRANCH_TITLE", "BRANCH_TITLE")
        'For Head Office - to display date wise all branch daily sale
        ButtonAllBranchSale.Visible = IIf(TextBoxCompanyType.Text.ToUpper = "HEAD OFFICE", True, False)
        ' Only Administrator users can change the department, but its text is still passed to the
        ' procedure for everyone.
        ComboBoxDepartment.Enabled = IIf(RegisterMicrosoftVisualStudio.UserType = "Administrator", True, False)
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        If ComboBoxStatusOf.Text = "" Then MessageBox.Show("Select Branch Name.") : Exit Sub
        Dim DateFrom As DateTime = DTPFrom.Value.Date
        ' Adding a time string to a Date yields text that converts back to DateTime. For example,
        ' 5 March becomes 5 March 23:59:59, so the whole last day is included.
        Dim DateTo As DateTime = DTPTo.Value.Date + " 23:59:59.000"
        If TextBoxCompanyType.Text.ToUpper = "HEAD OFFICE" Then
            ' Maps the chosen branch title to its database name. Quotes are doubled so a title
            ' containing an apostrophe still forms valid SQL text.
            Dim DB_Name As String = GetSingleData("branches", "BRANCH_DB_NAME", "select Top 1 BRANCH_DB_NAME from branches where BRANCH_TITLE='" & ComboBoxStatusOf.Text.Replace("'", "''") & "'")
            If DB_Name = "" Then MessageBox.Show("Contact with Belnelor.", belnelor) : Exit Sub
            ' The use statement switches to the branch database before the procedure runs.
            ' Arguments are positional: both dates in their default string form, empty filters,
            ' the StockStatusDetailWithPrice mode and the department.
            SqlText = "use " & DB_Name & ";Exec spInventoryStock '" & DateFrom & "','" & DateTo & "','','','StockStatusDetailWithPrice','','" & ComboBoxDepartment.Text.Replace("'", "''") & "';"
        Else
            SqlText = "Exec spInventoryStock '" & DateFrom & "','" & DateTo & "','','','StockStatusDetailWithPrice','','" & ComboBoxDepartment.Text.Replace("'", "''") & "';"
        End If
        Cursor = Cursors.WaitCursor
        Try
            ' Clears the old StockDetails rows so a second click does not append to the previous
            ' result.
            cmd = New OleDb.OleDbCommand(SqlText, Conn) : da.SelectCommand = cmd : If Not ds.Tables("StockDetails") Is Nothing Then ds.Tables("StockDetails").Clear()
            ' The grid is filled by hand rather than bound to the table, so its rows must be
            ' cleared first.
            da.Fill(ds, "StockDetails") : DataGridView1.Rows.Clear() : Dim Total_Purchase_Stock_Value, Total_Sales_Stock_Value As Double
            With ds.Tables("StockDetails")
                For i As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("PRODUCT_CODE", i).Value = .Rows(i).Item("PRODUCT_CODE")
                    DataGridView1.Item("PRODUCT_NAME", i).Value = .Rows(i).Item("PRODUCT_NAME")
                    DataGridView1.Item("PRODUCT_CATEGORY", i).Value = .Rows(i).Item("PRODUCT_CATEGORY")
                    DataGridView1.Item("PRODUCT_BEGINING_STOCK", i).Value = .Rows(i).Item("PRODUCT_BEGINING_STOCK")
                    DataGridView1.Item("Total_IN", i).Value = .Rows(i).Item("Total_IN")
                    DataGridView1.Item("Total_Out", i).Value = .Rows(i).Item("Total_Out")
                    DataGridView1.Item("Stock_Inhand", i).Value = .Rows(i).Item("Stock_Inhand")
                    DataGridView1.Item("PRODUCT_UNIT_COST", i).Value = .Rows(i).Item("PRODUCT_UNIT_COST")
                    DataGridView1.Item("PRODUCT_SALES_PRICE", i).Value = .Rows(i).Item("PRODUCT_SALES_PRICE")
                    ' Stock value is the amount in hand times the price. For example, 12 in hand
                    ' at a unit cost of 2.5 gives 30.
                    DataGridView1.Item("Purchase_Stock_Value", i).Value = Val(.Rows(i).Item("Stock_Inhand")) * Val(.Rows(i).Item("PRODUCT_UNIT_COST"))
                    DataGridView1.Item("Sales_Stock_Value", i).Value = Val(.Rows(i).Item("Stock_Inhand")) * Val(.Rows(i).Item("PRODUCT_SALES_PRICE"))

                    ' Totals are summed from the cells just written, so they match what the grid
                    ' shows.
                    Total_Purchase_Stock_Value += Val(DataGridView1.Item("Purchase_Stock_Value", i).Value)
                    Total_Sales_Stock_Value += Val(DataGridView1.Item("Sales_Stock_Value", i).Value)
                Next
            End With
            ' The purchase total keeps two decimals, but the sales total rounds to a whole number,
            ' so 1234.56 shows as 1235.
            TextBoxTotalPurchaseStockValue.Text = Math.Round(Total_Purchase_Stock_Value, 2) : TextBoxTotalSalesStockValue.Text = Math.Round(Total_Sales_Stock_Value)
        Catch ex As Exception
            Cursor = Cursors.Default : MessageBox.Show(ex.Message)
        End Try : Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs the same query as the show button and hands the raw StockDetails table to the report;
    ''' the grid is left as it is.
    ''' </summary>
    Private Sub ButtonPrintPreview_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreview.Click
        If ComboBoxStatusOf.Text = "" Then MessageBox.Show("Select Branch Name.") : Exit Sub
        Dim DateFrom As DateTime = DTPFrom.Value.Date
        Dim DateTo As DateTime = DTPTo.Value.Date + " 23:59:59.000"
        If TextBoxCompanyType.Text.ToUpper = "HEAD OFFICE" Then
            Dim DB_Name As String = GetSingleData("branches", "BRANCH_DB_NAME", "select Top 1 BRANCH_DB_NAME from branches where BRANCH_TITLE='" & ComboBoxStatusOf.Text.Replace("'", "''") & "'")
            If DB_Name = "" Then MessageBox.Show("Contact with Belnelor.", belnelor) : Exit Sub
            SqlText = "use " & DB_Name & "; Exec spInventoryStock '" & DateFrom & "','" & DateTo & "','','','StockStatusDetailWithPrice','','" & ComboBoxDepartment.Text.Replace("'", "''") & "';"
        Else
            SqlText = "Exec spInventoryStock '" & DateFrom & "','" & DateTo & "','','','StockStatusDetailWithPrice','','" & ComboBoxDepartment.Text.Replace("'", "''") & "';"
        End If
        Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn) : da.SelectCommand = cmd : If Not ds.Tables("StockDetails") Is Nothing Then ds.Tables("StockDetails").Clear()
            da.Fill(ds, "StockDetails") : Dim cryRpt As New ReportDocument
            ' Loads the report file from the Reports folder under ResourcePath. The parameter
            ' names below must match those defined in that file.
            cryRpt.Load(ResourcePath & "\Reports\CrystalReportInventoryStockStatusDetailWithPrice.rpt") : cryRpt.SetDataSource(ds.Tables("StockDetails")) : Dim Report As New Report
            cryRpt.SetParameterValue("DateFrom", DateFrom) : cryRpt.SetParameterValue("DateTo", DateTo) : cryRpt.SetParameterValue("Company", ComboBoxStatusOf.Text) : cryRpt.SetParameterValue("UserName", UserName) : Report.CrystalReportViewer1.ReportSource = cryRpt : Report.CrystalReportViewer1.Refresh()
            ' The report opens as an MDI child of this form's parent. Setting cryRpt to Nothing
            ' only drops this local reference, while the viewer keeps its own.
            Report.WindowState = FormWindowState.Maximized : Report.MdiParent = Me.MdiParent : Report.Show() : If Not IsNothing(cryRpt) Then cryRpt = Nothing
        Catch ex As Exception
            Cursor = Cursors.Default : MessageBox.Show(ex.Message)
        End Try : Cursor = Cursors.Default
    End Sub

    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' Wrapping the text in asterisks makes Like a contains match, so ab becomes *AB*.
        ' Replacing [ with [[] makes a typed bracket match literally.
        Dim searchValue As String = "*" + TextBoxSearchValue.Text.ToUpper.Replace("[", "[[]") + "*"
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Non-matching rows are hidden rather than removed, so emptying the box shows them all
            ' again. Both sides are upper-cased, so case is ignored.
            DataGridView1.Rows(i).Visible = IIf(DataGridView1(col, i).Value.ToString.ToUpper Like searchValue, True, False)
        Next
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks have row index -1 and leave the search column unchanged.
        If e.RowIndex = -1 Then Exit Sub
        If Not e.ColumnIndex = -1 Then GroupBoxSearch.Text = "Search by - " + DataGridView1.Columns(e.ColumnIndex).HeaderText : col = e.ColumnIndex
    End Sub

    Private Sub InventoryStockStatus_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Dropping all tables of ds on close means the next form starts without stale data.
        ds.Tables.Clear()
    End Sub

    Private Sub ButtonAllBranchSale_Click(sender As Object, e As EventArgs) Handles ButtonAllBranchSale.Click
        Dim DateFrom As DateTime = DTPFrom.Value.Date
        Dim DateTo As DateTime = DTPTo.Value.Date + " 23:59:59.000"
        Try
            If TextBoxCompanyType.Text.ToUpper = "HEAD OFFICE" Then
                Cursor = Cursors.WaitCursor
                SqlText = "select BRANCH_DB_NAME from Branches Where BRANCH_DB_NAME is not null"
                cmd = New OleDb.OleDbCommand(SqlText, Conn) : da.SelectCommand = cmd : If Not ds.Tables("BRANCH_DB_NAME") Is Nothing Then ds.Tables("BRANCH_DB_NAME").Clear()
                ' Running SPSales once in the current database, with fixed 1/1/3000 dates, creates
                ' AL_BRANCH_SALES_DATA with the procedure's columns so branch rows can be appended
                ' to it.
                da.Fill(ds, "BRANCH_DB_NAME") : SqlText = "exec SPSales '1/1/3000','1/1/3000','2';"
                cmd = New OleDb.OleDbCommand(SqlText, Conn) : da.SelectCommand = cmd : If Not ds.Tables("AL_BRANCH_SALES_DATA") Is Nothing Then ds.Tables("AL_BRANCH_SALES_DATA").Clear()
                da.Fill(ds, "AL_BRANCH_SALES_DATA")
                'populating table
                For i As Integer = 0 To ds.Tables("BRANCH_DB_NAME").Rows.Count - 1
                    ' Selects each branch's database by name and queries it for the chosen range.
                    SqlText = "use " & ds.Tables("BRANCH_DB_NAME").Rows(i).Item("BRANCH_DB_NAME") & "; exec SPSales '" & DateFrom & "','" & DateTo & "','2';"
                    ' Clearing this table on each pass keeps only the current branch's rows to
                    ' copy.
                    cmd = New OleDb.OleDbCommand(SqlText, Conn) : da.SelectCommand = cmd : If Not ds.Tables("BRANCH_SALES_DATA") Is Nothing Then ds.Tables("BRANCH_SALES_DATA").Clear()
                    da.Fill(ds, "BRANCH_SALES_DATA")
                    For Each row As DataRow In ds.Tables("BRANCH_SALES_DATA").Rows
                        ' ItemArray copies values by position, so each branch's result must keep
                        ' the same column order as the combined table.
                        ds.Tables("AL_BRANCH_SALES_DATA").Rows.Add(row.ItemArray)
                    Next
                Next
            Else
                Exit Sub
            End If
            'Report View
            Dim cryRpt As New ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReportInventoryDailySale.rpt")
            ' The report receives the combined rows of all listed branches.
            cryRpt.SetDataSource(ds.Tables("AL_BRANCH_SALES_DATA"))
            Dim Report As New Report
            cryRpt.SetParameterValue("DateFrom", DateFrom)
            cryRpt.SetParameterValue("DateTo", DateTo)
            cryRpt.SetParameterValue("UserName", UserName)
            Report.CrystalReportViewer1.ReportSource = cryRpt : Report.CrystalReportViewer1.Refresh()
            Report.WindowState = FormWindowState.Maximized : Report.MdiParent = Me.MdiParent : Report.Show()
            If Not IsNothing(cryRpt) Then cryRpt = Nothing
        Catch ex As Exception
            Cursor = Cursors.Default : MessageBox.Show(ex.Message)
        End Try : Cursor = Cursors.Default
    End Sub
End Class
