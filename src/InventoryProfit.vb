' Builds an inventory profit report for a chosen branch and date range by running the stored
' procedure spInventoryReport1 and showing its rows in a grid with summed totals. The Load handler
' reads the company type and fills the branch list. A head office then switches each query to the
' chosen branch's database with a use statement, while any other site runs the procedure on its
' own connection. Every handler reuses the same ds data set, da adapter, cmd and Conn, and clears
' each named table before filling it. The summary buttons hand their results to a
' FormGeneralSearch window: one passes a query, and the all-branch one passes a table merged from
' every branch database.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Public Class InventoryProfit
    Private Sub InventoryProfit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ds.Tables.Clear()
        Me.TextBoxCompanyType.Text = GetSingleData("Company", "COMPANY_BRANCH", "select Top 1 COMPANY_BRANCH from Company")
        SqlText = "select BRANCH_TITLE from Branches Where BRANCH_DB_NAME is not null"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill adds rows to a table that already exists, so rows from an earlier load are cleared
        ' first; the same guard protects every named table in this form.
        If ds.Tables("Company_Branch") IsNot Nothing Then
            ds.Tables("Company_Branch").Clear()
        End If
        da.Fill(ds, "Company_Branch")
        PopulateComboV2(ComboBoxStatusOf, ds.Tables("Company_Branch"), "BRANCH_TITLE", "BRANCH_TITLE")
        ' Only a company whose branch field reads HEAD OFFICE, in any letter case, gets the
        ' all-branch summary, since only that case switches between branch databases.
        ButtonShowSummaryAllBranch.Visible = IIf(Me.TextBoxCompanyType.Text.ToUpper = "HEAD OFFICE", True, False)
    End Sub
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        If ComboBoxStatusOf.Text = "" Then
            MessageBox.Show("Select Branch Name.")
            Exit Sub
        End If
        Dim fromDate As Date = DTPFrom.Value.Date
        ' Joining the time onto the date and converting back sets the end to 23:59:59 of the
        ' chosen day, so sales on that whole day fall inside the range.
        Dim toDate As Date = DTPTo.Value.Date & " 23:59:59.000"

        If Me.TextBoxCompanyType.Text.ToUpper = "HEAD OFFICE" Then
            ' Quotes in the branch title are doubled before it goes into the SQL string; an empty
            ' result means the branch has no database name, and the report stops there.
            Dim DBName As String = GetSingleData("branches", "BRANCH_DB_NAME", "select Top 1 BRANCH_DB_NAME from branches where BRANCH_TITLE='" & ComboBoxStatusOf.Text.Replace("'", "''") & "'")
            If DBName = "" Then
                MessageBox.Show("Contact with Belnelor.", belnelor)
                Exit Sub
            End If
            ' The use statement runs the procedure inside the branch database; the last argument
            ' selects the detailed profit report.
            SqlText = "use " & DBName & "; exec spInventoryReport1 '" & fromDate & "','" & toDate & "','BranchProfit';"
        Else
            SqlText = "exec spInventoryReport1 '" & fromDate & "','" & toDate & "','BranchProfit';"
        End If

        Me.Cursor = Cursors.WaitCursor

        Try
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If ds.Tables("StockDetails") IsNot Nothing Then
                ds.Tables("StockDetails").Clear()
            End If

            da.Fill(ds, "StockDetails")
            DataGridView1.Rows.Clear()

            Dim sumCostPrice As Double = 0
            Dim sumSalesPrice As Double = 0
            Dim totalProfit As Double = 0

            With ds.Tables("StockDetails")

                For i As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("PRODUCT_CODE", i).Value = .Rows(i).Item("PRODUCT_CODE")
                    DataGridView1.Item("PRODUCT_NAME", i).Value = .Rows(i).Item("PRODUCT_NAME")
                    DataGridView1.Item("PRODUCT_SUPPLIER", i).Value = .Rows(i).Item("PRODUCT_SUPPLIER")
                    DataGridView1.Item("Batch", i).Value = .Rows(i).Item("Batch")
                    DataGridView1.Item("QTY", i).Value = .Rows(i).Item("QTY")
                    DataGridView1.Item("UnitCostPrice", i).Value = .Rows(i).Item("UnitCostPrice")
                    DataGridView1.Item("UnitSalesPrice", i).Value = .Rows(i).Item("UnitSalesPrice")
                    DataGridView1.Item("TotalCostPrice", i).Value = .Rows(i).Item("TotalCostPrice")
                    sumCostPrice += .Rows(i).Item("TotalCostPrice")
                    DataGridView1.Item("TotalSalesPrice", i).Value = .Rows(i).Item("TotalSalesPrice")
                    sumSalesPrice += .Rows(i).Item("TotalSalesPrice")
                    DataGridView1.Item("Profit", i).Value = .Rows(i).Item("Profit")
                    totalProfit += .Rows(i).Item("Profit")
                    ' Margin is profit as a percentage of total cost, rounded to two places, so a
                    ' row with Profit 25 and TotalCostPrice 200 shows 12.5.
                    DataGridView1.Item("ProfitMargin", i).Value = Math.Round((.Rows(i).Item("Profit") * 100) / DataGridView1.Item("TotalCostPrice", i).Value, 2)
                Next

                ' The discount is read from the first row only, and an empty result shows 0.
                If .Rows.Count > 0 Then
                    TextBoxTotalDiscount.Text = .Rows(0).Item("TotalDiscount")
                Else
                    TextBoxTotalDiscount.Text = 0
                End If

            End With

            TextBoxTotalCostPrice.Text = sumCostPrice
            TextBoxTotalSalesPrice.Text = sumSalesPrice
            TextBoxTotalProfit.Text = totalProfit
            ' Val reads the discount text back as a number, so a total profit of 300 and a
            ' discount of 20 give a net profit of 280.
            TextBoxNetProfit.Text = totalProfit - Val(TextBoxTotalDiscount.Text)

        Catch ex As Exception
            ' The cursor is reset before the message box, so the error is not shown under a wait
            ' cursor.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Index of the grid column that the search box filters on; it starts at the first column and
    ''' changes when a cell is clicked.
    ''' </summary>
    Dim col As Integer = 0
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        Dim searchvalue As String
        ' Wrapping the upper-cased text in asterisks makes the Like test a case-insensitive
        ' contains match, and an empty box becomes ** and shows every row.
        searchvalue = "*" & TextBoxSearchValue.Text.ToUpper & "*"
        Try
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                ' A null cell is compared as an empty string, so it is hidden whenever the search
                ' text is not empty.
                DataGridView1.Rows(i).Visible = IIf(If(DataGridView1.Item(col, i).Value, "").ToString.ToUpper Like searchvalue, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, such as an unclosed bracket, leaves the rows as they are.
        End Try
    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A header click has row index -1 and leaves the search column unchanged.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        If Not e.ColumnIndex = -1 Then
            GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
            col = e.ColumnIndex

        End If
    End Sub

    Private Sub InventoryStockStatus_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' Removing every table from the data set means the next form to use it starts without this
        ' report's tables.
        ds.Tables.Clear()


    End Sub

    Private Sub ButtonSummary_Click(sender As Object, e As EventArgs) Handles ButtonSummary.Click
        Try
            If ComboBoxStatusOf.Text = "" Then
                MessageBox.Show("Select Branch Name.")
                Exit Sub
            End If

            Dim fromDate As Date = DTPFrom.Value.Date
            Dim toDate As Date = DTPTo.Value.Date & " 23:59:59.000"

            If Me.TextBoxCompanyType.Text.ToUpper = "HEAD OFFICE" Then
                Dim DBName As String = GetSingleData("branches", "BRANCH_DB_NAME", "select Top 1 BRANCH_DB_NAME from branches where BRANCH_TITLE='" & ComboBoxStatusOf.Text.Replace("'", "''") & "'")
                If DBName = "" Then
                    MessageBox.Show("Contact with Belnelor.", belnelor)
                    Exit Sub
                End If
                ' This query is not run here; the viewer is told to expect 7 columns and runs it
                ' itself through PassQuery.
                SqlText = "use " & DBName & "; exec spInventoryReport1 '" & fromDate & "','" & toDate & "','InventorySupplierProfitDateSummary','',''"
            Else
                SqlText = "exec spInventoryReport1 '" & fromDate & "','" & toDate & "','InventorySupplierProfitDateSummary';"
            End If

            Dim FormGeneralSearch As New FormGeneralSearch
            FormGeneralSearch.Text = "Profit_Date_Wise_Summary_" & Now()
            FormGeneralSearch.ComboBoxNoofColumns.Text = 7
            FormGeneralSearch.PassQuery(SqlText)

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try


    End Sub

    Private Sub ButtonShowSummaryAllBranch_Click(sender As Object, e As EventArgs) Handles ButtonShowSummaryAllBranch.Click

        ' DateTo holds the start date and DateFrom the end of the last day; they are passed to the
        ' procedure in that order, start first.
        Dim DateTo As Date = DTPFrom.Value.Date
        Dim DateFrom As Date = DTPTo.Value.Date & " 23:59:59.000"

        Dim TotalSalesPrice As Double = 0
        Dim TotalDiscount As Double = 0
        Dim TotalCostPrice As Double = 0


        Dim FormGeneralSearch As FormGeneralSearch
        Try
            If Me.TextBoxCompanyType.Text.ToUpper = "HEAD OFFICE" Then
                Me.Cursor = Cursors.WaitCursor

                SqlText = "select BRANCH_DB_NAME from Branches Where BRANCH_DB_NAME is not null"
                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd


                If ds.Tables("BRANCH_DB_NAME") IsNot Nothing Then
                    ds.Tables("BRANCH_DB_NAME").Clear()
                End If
                da.Fill(ds, "BRANCH_DB_NAME")

                ' This run with fixed dates only gives AL_BRANCH_SALES_DATA its columns; its rows
                ' are cleared at once, leaving an empty table shaped like each branch result.
                SqlText = "exec spInventoryReport1 '1/1/2000','1/1/2000','InventorySupplierProfitBranchSummary','','';"

                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd

                If ds.Tables("AL_BRANCH_SALES_DATA") IsNot Nothing Then
                    ds.Tables("AL_BRANCH_SALES_DATA").Clear()
                End If
                da.Fill(ds, "AL_BRANCH_SALES_DATA")
                ds.Tables("AL_BRANCH_SALES_DATA").Rows.Clear()

                ' Each branch database named in Branches is queried in turn, and its rows replace
                ' the previous branch's rows in BRANCH_SALES_DATA.
                For k As Integer = 0 To ds.Tables("BRANCH_DB_NAME").Rows.Count - 1
                    SqlText = "use " & ds.Tables("BRANCH_DB_NAME").Rows(k)("BRANCH_DB_NAME") & "; exec spInventoryReport1 '" & DateTo & "','" & DateFrom & "','InventorySupplierProfitBranchSummary','','';"

                    cmd = New OleDb.OleDbCommand(SqlText, Conn)
                    da.SelectCommand = cmd

                    If ds.Tables("BRANCH_SALES_DATA") IsNot Nothing Then
                        ds.Tables("BRANCH_SALES_DATA").Clear()
                    End If
                    da.Fill(ds, "BRANCH_SALES_DATA")


                    ' Only the first row of each branch result feeds the running totals, and a
                    ' null value counts as 0.
                    If ds.Tables("BRANCH_SALES_DATA").Rows.Count > 0 Then
                        TotalSalesPrice += IIf(IsDBNull(ds.Tables("BRANCH_SALES_DATA").Rows(0)("SalesPrice")), 0, ds.Tables("BRANCH_SALES_DATA").Rows(0)("SalesPrice"))
                        TotalDiscount += IIf(IsDBNull(ds.Tables("BRANCH_SALES_DATA").Rows(0)("Discount")), 0, ds.Tables("BRANCH_SALES_DATA").Rows(0)("Discount"))
                        TotalCostPrice += IIf(IsDBNull(ds.Tables("BRANCH_SALES_DATA").Rows(0)("CostPrice")), 0, ds.Tables("BRANCH_SALES_DATA").Rows(0)("CostPrice"))
                    End If

                    For Each row As DataRow In ds.Tables("BRANCH_SALES_DATA").Rows
                        ' ItemArray copies the values by position, so each branch result must have
                        ' the same column layout as the template table.
                        ds.Tables("AL_BRANCH_SALES_DATA").Rows.Add(row.ItemArray)
                    Next
                Next


                If ds.Tables("AL_BRANCH_SALES_DATA").Rows.Count > 0 Then
                    ' The Total row adds profit as sales minus cost, and margin as that profit
                    ' over cost in percent: sales of 1500 and cost of 1200 give 300 and 25.
                    ds.Tables("AL_BRANCH_SALES_DATA").Rows.Add("Total", Math.Round((TotalSalesPrice), 2), Math.Round((TotalDiscount), 2), Math.Round((TotalCostPrice), 2), Math.Round(TotalSalesPrice - TotalCostPrice, 2), Math.Round(((TotalSalesPrice - TotalCostPrice) * 100) / TotalCostPrice, 2))

                End If

            Else
                ' Other company types leave without running any query, and the cursor has not been
                ' changed at this point.
                Exit Sub

            End If


            FormGeneralSearch = New FormGeneralSearch
            FormGeneralSearch.Text = "Profit_Branch_Wise_Summary_" & Now()
            FormGeneralSearch.ComboBoxNoofColumns.Text = 7
            ' The grid binds to the data set itself, by table name, so it shows the merged rows
            ' built above.
            FormGeneralSearch.DataGridView1.DataSource = ds
            FormGeneralSearch.DataGridView1.DataMember = "AL_BRANCH_SALES_DATA"
            FormGeneralSearch.Show()


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try

        Me.Cursor = Cursors.Default

    End Sub
End Class
