' Shows goods-received records for a chosen branch over a date range, either in a grid or as
' Crystal Reports previews opened inside the parent MDI window. The report and grid handlers build
' SQL text, run it through the shared command, adapter and dataset, clear the named table before
' each Fill, and then bind that table to the grid or to a report document. When the company row
' reads HEAD OFFICE, queries are sent into a branch database by putting a USE statement in front
' of them. In that mode, two extra buttons collect rows from every branch into one table.
' Double-clicking a GRN cell opens the single-receipt report with its party-return subreport, and
' the search box hides grid rows whose selected column does not match.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Public Class InventoryItemReceiveStatus
    ''' <summary>
    ''' Index of the grid column the search box filters on. It starts at the first column and is
    ''' replaced whenever a data cell is clicked.
    ''' </summary>
    Dim col As Integer = 0

    ''' <summary>
    ''' Runs once when the form opens: it reads the company type, fills the branch picker and shows
    ''' the all-branch buttons only for a head office.
    ''' </summary>
    Private Sub InventoryItemReceiveStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        ' Drops every table left in the shared dataset, so no earlier form's data is bound here.
        ds.Tables.Clear()
        ' The first Company row's COMPANY_BRANCH decides head-office mode; every later handler
        ' compares this text box, upper-cased, with HEAD OFFICE.
        TextBoxCompanyType.Text = GetSingleData("Company", "COMPANY_BRANCH", "select Top 1 COMPANY_BRANCH from Company")
        ' Only branches that have a database name are listed, because head-office queries need
        ' that name for their USE prefix.
        SqlText = "select BRANCH_TITLE from Branches Where BRANCH_DB_NAME is not null"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        ' Fill merges into an existing table, so the table is cleared first to keep rows from
        ' stacking up on repeated loads.
        If Not ds.Tables("Company_Branch") Is Nothing Then ds.Tables("Company_Branch").Clear()
        da.Fill(ds, "Company_Branch")
        PopulateComboV2(ComboBoxStatusOf, ds.Tables("Company_Branch"), "BRANCH_TITLE", "BRANCH_TITLE")

        ' Both all-branch buttons are hidden unless the company type is HEAD OFFICE, in any letter
        ' case.
        ButtonAllBranchItemReceive.Visible = IIf(TextBoxCompanyType.Text.ToUpper() = "HEAD OFFICE", True, False)
        ButtonItemReceiveSupplierWise.Visible = IIf(TextBoxCompanyType.Text.ToUpper() = "HEAD OFFICE", True, False)
    End Sub

    ''' <summary>
    ''' Fills the grid for the selected branch and date range from the stored procedure, colours
    ''' each row by its return status and totals the net invoice amount.
    ''' </summary>
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        If ComboBoxStatusOf.Text = "" Then MessageBox.Show("Select Branch Name.") : Exit Sub

        Dim DTFrom As Date = DTPFrom.Value.Date
        ' The midnight date is joined with the time text and converted back to a Date, which gives
        ' the last second of the chosen day. That lets the <= bound cover the whole end day.
        Dim DTTo As Date = DTPTo.Value.Date & " 23:59:59.000"
        If TextBoxCompanyType.Text.ToUpper() = "HEAD OFFICE" Then
            ' Quotes in the branch title are doubled so it stays inside the SQL string literal.
            ' Top 1 takes a single database name even if titles repeat.
            Dim BranchDBName As String = GetSingleData("branches", "BRANCH_DB_NAME", "select Top 1 BRANCH_DB_NAME from branches where BRANCH_TITLE='" & Replace(ComboBoxStatusOf.Text, "'", "''") & "'")
            ' An empty result means the selected title has no database name, so nothing is
            ' queried.
            If BranchDBName = "" Then MessageBox.Show("Contact with Belnelor.", belnelor) : Exit Sub
            ' USE changes the connection's current database for the rest of its session, so later
            ' commands on Conn also run in that branch database until another USE.
            SqlText = "use " & BranchDBName & "; exec spInventoryReport1 '" & DTFrom & "','" & DTTo & "','InventoryItemReceiveStatus','','';"
        Else
            ' Outside head-office mode the procedure runs in whatever database the connection
            ' currently points to.
            SqlText = "exec spInventoryReport1 '" & DTFrom & "','" & DTTo & "','InventoryItemReceiveStatus','','';"
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("StockDetails") Is Nothing Then ds.Tables("StockDetails").Clear()
            da.Fill(ds, "StockDetails")

            DataGridView1.Rows.Clear()

            ' Running total of NetInvoiceAmountModified over every returned row, shown in the text
            ' box after the loop.
            Dim NetInvoiceAmount As Double = 0
            With ds.Tables("StockDetails")
                For I As Integer = 0 To .Rows.Count - 1
                    DataGridView1.Rows.Add()
                    DataGridView1.Item("CHALLAN_NUMBER", I).Value = .Rows(I).Item("CHALLAN_NUMBER")
                    DataGridView1.Item("RECEIVE_DATE", I).Value = .Rows(I).Item("RECEIVE_DATE")
                    DataGridView1.Item("GRN", I).Value = .Rows(I).Item("GRN")
                    DataGridView1.Item("ORDER_REF_NUMBER", I).Value = .Rows(I).Item("ORDER_REF_NUMBER")
                    DataGridView1.Item("InvoiceType", I).Value = .Rows(I).Item("InvoiceType")
                    DataGridView1.Item("SUPPLIER", I).Value = .Rows(I).Item("SUPPLIER")
                    DataGridView1.Item("NetInvoiceAmountModified", I).Value = .Rows(I).Item("NetInvoiceAmountModified")
                    DataGridView1.Item("InvoiceDueDate", I).Value = .Rows(I).Item("InvoiceDueDate")
                    DataGridView1.Item("LessDiscountAmount", I).Value = .Rows(I).Item("LessDiscountAmount")
                    DataGridView1.Item("TotalVATModified", I).Value = .Rows(I).Item("TotalVATModified")
                    DataGridView1.Item("RECEIVED_BY", I).Value = .Rows(I).Item("RECEIVED_BY")

                    ' The sum relies on late-bound addition; a DBNull in this column throws, and
                    ' the catch shows the message with the grid only partly filled.
                    NetInvoiceAmount = NetInvoiceAmount + .Rows(I).Item("NetInvoiceAmountModified")

                    DataGridView1.Item("ReceiveQuantity", I).Value = .Rows(I).Item("ReceiveQuantity")
                    DataGridView1.Item("ReturnQuantity", I).Value = .Rows(I).Item("ReturnQuantity")

                    ' Rows start white. Any return turns them yellow, and the equality test below
                    ' runs last, so it wins. For example, receive 10 and return 3 gives yellow,
                    ' while receive 10 and return 10 gives red.
                    DataGridView1.Rows(I).DefaultCellStyle.BackColor = Color.White
                    If .Rows(I).Item("ReturnQuantity") > 0 Then
                        DataGridView1.Rows(I).DefaultCellStyle.BackColor = Color.Yellow
                    End If

                    ' Matching quantities also include receive 0 and return 0, which colours the
                    ' row red.
                    If .Rows(I).Item("ReceiveQuantity") = .Rows(I).Item("ReturnQuantity") Then
                        DataGridView1.Rows(I).DefaultCellStyle.BackColor = Color.Red
                    End If

                Next
            End With

            TextBoxNetInvoiceAmount.Text = NetInvoiceAmount
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the item-receive report for the selected branch directly from the receive master
    ''' table instead of the stored procedure used by the grid.
    ''' </summary>
    Private Sub ButtonPrintPreview_Click(sender As Object, e As EventArgs) Handles ButtonPrintPreview.Click
        If ComboBoxStatusOf.Text = "" Then MessageBox.Show("Select Branch Name.") : Exit Sub

        Dim DTFrom As Date = DTPFrom.Value.Date
        Dim DTTo As Date = DTPTo.Value.Date & " 23:59:59.000"
        If TextBoxCompanyType.Text.ToUpper() = "HEAD OFFICE" Then
            Dim BranchDBName As String = GetSingleData("branches", "BRANCH_DB_NAME", "select Top 1 BRANCH_DB_NAME from branches where BRANCH_TITLE='" & Replace(ComboBoxStatusOf.Text, "'", "''") & "'")
            If BranchDBName = "" Then MessageBox.Show("Contact with Belnelor.", belnelor) : Exit Sub
            ' The Company column repeats the first company title on every row, and SUPPLIER is
            ' swapped for the party name through a correlated subquery on PARTY_CODE.
            SqlText = "use " & BranchDBName & "; select (Select top 1 Company_Title from Company) as Company, CHALLAN_NUMBER, RECEIVE_DATE, GRN, ORDER_REF_NUMBER, InvoiceType, (Select PARTY_NAME from PARTY Where PARTY_CODE=SUPPLIER) as SUPPLIER, NetInvoiceAmountModified, InvoiceDueDate, LessDiscountAmount, TotalVATModified, RECEIVED_BY from STOCK_IN_PRODUCT_RECEIVE_MASTER Where RECEIVE_DATE>='" & DTFrom & "' and RECEIVE_DATE <='" & DTTo & "';"
        Else
            SqlText = "select (Select top 1 Company_Title from Company) as Company, CHALLAN_NUMBER, RECEIVE_DATE, GRN, ORDER_REF_NUMBER, InvoiceType, (Select PARTY_NAME from PARTY Where PARTY_CODE=SUPPLIER) as SUPPLIER, NetInvoiceAmountModified, InvoiceDueDate, LessDiscountAmount, TotalVATModified, RECEIVED_BY from STOCK_IN_PRODUCT_RECEIVE_MASTER Where RECEIVE_DATE>='" & DTFrom & "' and RECEIVE_DATE <='" & DTTo & "';"
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("StockDetails") Is Nothing Then ds.Tables("StockDetails").Clear()
            ' This refills StockDetails, the same table the grid was loaded from; the grid keeps
            ' the values it already copied.
            da.Fill(ds, "StockDetails")

            Dim cryRpt = New ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReportInventoryStatusItemReceive.rpt")
            ' The report is bound to the table before its parameters are set. The Company
            ' parameter gets the branch title from the picker, not the company name.
            cryRpt.SetDataSource(ds.Tables("StockDetails"))

            ' Report is the viewer form. Its CrystalReportViewer1 receives the document, and the
            ' form is shown maximised as a child of this form's MDI parent.
            Dim report As Report = New Report

            cryRpt.SetParameterValue("DateFrom", DTFrom)
            cryRpt.SetParameterValue("DateTo", DTTo)
            cryRpt.SetParameterValue("Company", ComboBoxStatusOf.Text)
            cryRpt.SetParameterValue("UserName", UserName)

            report.CrystalReportViewer1.ReportSource = cryRpt
            report.CrystalReportViewer1.Refresh()
            report.WindowState = FormWindowState.Maximized
            report.MdiParent = Me.MdiParent
            report.Show()

            If Not IsNothing(cryRpt) Then cryRpt = Nothing
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Filters the grid live on each keystroke, matching the text anywhere in the selected column,
    ''' case-insensitively because both sides are upper-cased.
    ''' </summary>
    Private Sub TextBoxSearchValue_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSearchValue.TextChanged
        ' The text is wrapped in * wildcards for the Like operator, so typing AB matches any value
        ' that contains AB.
        Dim strSearch As String = "*" & TextBoxSearchValue.Text.ToUpper() & "*"

        Try
            For I As Integer = 0 To DataGridView1.Rows.Count - 1
                ' Rows are hidden rather than removed, so clearing the box shows them all again
                ' without a reload.
                DataGridView1.Rows(I).Visible = IIf(DataGridView1.Item(col, I).Value.ToString().ToUpper Like strSearch, True, False)
            Next
        Catch ex As ArgumentException
            ' An incomplete pattern, e.g. a lone "[", leaves the rows as they are.
        End Try
    End Sub

    ''' <summary>
    ''' Picks the column the search box works on and shows its header in the group box caption.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks report index -1 and are ignored, so col always holds a real column index.
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex = -1 Then Exit Sub

        GroupBoxSearch.Text = "Search by - " & DataGridView1.Columns(e.ColumnIndex).HeaderText
        col = e.ColumnIndex
    End Sub

    Private Sub InventoryStockStatus_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Empties the shared dataset when the form closes, so its tables are not carried into
        ' other screens.
        ds.Tables.Clear()
    End Sub

    ''' <summary>
    ''' Head-office only: runs the same receive-master select in each branch database and gathers
    ''' all rows into one table for a single report.
    ''' </summary>
    Private Sub ButtonAllBranchItemReceive_Click(sender As Object, e As EventArgs) Handles ButtonAllBranchItemReceive.Click
        Dim DTFrom As Date = DTPFrom.Value.Date
        Dim DTTo As Date = DTPTo.Value.Date & " 23:59:59.000"

        Try
            If TextBoxCompanyType.Text.ToUpper() = "HEAD OFFICE" Then
                Me.Cursor = Cursors.WaitCursor
                SqlText = "select BRANCH_DB_NAME from Branches Where BRANCH_DB_NAME is not null"
                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If Not ds.Tables("BRANCH_DB_NAME") Is Nothing Then ds.Tables("BRANCH_DB_NAME").Clear()
                da.Fill(ds, "BRANCH_DB_NAME")

                With ds.Tables("BRANCH_DB_NAME")
                    ' This select gives AL_BRANCH_SALES_DATA the same columns as the per-branch
                    ' query. Rows are appended by ItemArray, which matches values by position.
                    SqlText = "select (Select top 1 Company_Title from Company) as Company, CHALLAN_NUMBER, RECEIVE_DATE, GRN, ORDER_REF_NUMBER, InvoiceType, (Select PARTY_NAME from PARTY Where PARTY_CODE=SUPPLIER) as SUPPLIER, NetInvoiceAmountModified, InvoiceDueDate, LessDiscountAmount, TotalVATModified, RECEIVED_BY from STOCK_IN_PRODUCT_RECEIVE_MASTER Where RECEIVE_DATE>='1/1/2000' and RECEIVE_DATE <='1/1/2000';"
                    cmd = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand = cmd
                    ' The table is cleared before the column-setting fill, so rows from an earlier
                    ' run or from ShowItemReceive do not carry over.
                    If Not ds.Tables("AL_BRANCH_SALES_DATA") Is Nothing Then ds.Tables("AL_BRANCH_SALES_DATA").Clear()
                    da.Fill(ds, "AL_BRANCH_SALES_DATA")

                    For I As Integer = 0 To .Rows.Count - 1
                        ' Each branch gets its own USE prefix. The scratch table is refilled per
                        ' branch and copied, so no branch's rows are merged twice.
                        SqlText = "use " & .Rows(I).Item("BRANCH_DB_NAME") & "; select (Select top 1 Company_Title from Company) as Company, CHALLAN_NUMBER, RECEIVE_DATE, GRN, ORDER_REF_NUMBER, InvoiceType, (Select PARTY_NAME from PARTY Where PARTY_CODE=SUPPLIER) as SUPPLIER, NetInvoiceAmountModified, InvoiceDueDate, LessDiscountAmount, TotalVATModified, RECEIVED_BY from STOCK_IN_PRODUCT_RECEIVE_MASTER Where RECEIVE_DATE>='" & DTFrom & "' and RECEIVE_DATE <='" & DTTo & "';"
                        cmd = New OleDbCommand(SqlText, Conn)
                        da.SelectCommand = cmd
                        If Not ds.Tables("BRANCH_SALES_DATA") Is Nothing Then ds.Tables("BRANCH_SALES_DATA").Clear()
                        da.Fill(ds, "BRANCH_SALES_DATA")

                        For Each dr As DataRow In ds.Tables("BRANCH_SALES_DATA").Rows
                            ds.Tables("AL_BRANCH_SALES_DATA").Rows.Add(dr.ItemArray)
                        Next

                    Next
                End With
            Else
                ' Outside head-office mode nothing runs. The wait cursor has not been set yet, so
                ' it needs no reset.
                Exit Sub
            End If

            Dim cryRpt = New ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReportInventoryStatusItemReceive.rpt")
            cryRpt.SetDataSource(ds.Tables("AL_BRANCH_SALES_DATA"))

            Dim report As Report = New Report

            cryRpt.SetParameterValue("DateFrom", DTFrom)
            cryRpt.SetParameterValue("DateTo", DTTo)
            ' The Company parameter is the global company title here, because the rows span every
            ' branch.
            cryRpt.SetParameterValue("Company", companyTitle)
            cryRpt.SetParameterValue("UserName", UserName)

            report.CrystalReportViewer1.ReportSource = cryRpt
            report.CrystalReportViewer1.Refresh()
            report.WindowState = FormWindowState.Maximized
            report.MdiParent = Me.MdiParent
            report.Show()

            If Not IsNothing(cryRpt) Then cryRpt = Nothing
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Head-office only: like the all-branch report, but each receipt is joined to its detail lines
    ''' with product and supplier names, for the supplier-wise layout.
    ''' </summary>
    Private Sub ButtonItemReceiveSupplierWise_Click(sender As Object, e As EventArgs) Handles ButtonItemReceiveSupplierWise.Click
        Dim DTFrom As Date = DTPFrom.Value.Date
        Dim DTTo As Date = DTPTo.Value.Date & " 23:59:59.000"

        Try
            If TextBoxCompanyType.Text.ToUpper() = "HEAD OFFICE" Then
                Me.Cursor = Cursors.WaitCursor
                SqlText = "select BRANCH_DB_NAME from Branches Where BRANCH_DB_NAME is not null"
                cmd = New OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If Not ds.Tables("BRANCH_DB_NAME") Is Nothing Then ds.Tables("BRANCH_DB_NAME").Clear()
                da.Fill(ds, "BRANCH_DB_NAME")

                With ds.Tables("BRANCH_DB_NAME")
                    ' The Where 1=0 filter returns no rows, only the joined column layout, so the
                    ' table starts empty with the columns the branch rows are copied into.
                    SqlText = "select m.*,r.BATCH,r.ExpireDate,r.PRICE,r.PRODUCT_CODE,r.QUANTITY,r.VAT , (Select PARTY_NAME from PARTY Where PARTY_CODE=m.SUPPLIER) as SupplierName, (Select PRODUCT_NAME_DISPLAY from Product where Product.PRODUCT_CODE=r.PRODUCT_CODE) as ProductName, (Select top 1 COMPANY_TITLE from Company) as CompanyTitle from STOCK_IN_PRODUCT_RECEIVE_MASTER m inner join STOCK_IN_PRODUCT_RECEIVE r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER and m.SUPPLIER=r.SUPPLIER Where 1=0;"
                    cmd = New OleDbCommand(SqlText, Conn)
                    da.SelectCommand = cmd
                    If Not ds.Tables("AL_BRANCH_SALES_DATA") Is Nothing Then ds.Tables("AL_BRANCH_SALES_DATA").Clear()
                    da.Fill(ds, "AL_BRANCH_SALES_DATA")

                    For I As Integer = 0 To .Rows.Count - 1
                        ' The join matches on both challan number and supplier, since a challan
                        ' number alone is not used as the key between master and detail.
                        SqlText = "use " & .Rows(I).Item("BRANCH_DB_NAME") & "; select m.*,r.BATCH,r.ExpireDate,r.PRICE,r.PRODUCT_CODE,r.QUANTITY,r.VAT , (Select PARTY_NAME from PARTY Where PARTY_CODE=m.SUPPLIER) as SupplierName, (Select PRODUCT_NAME_DISPLAY from Product where Product.PRODUCT_CODE=r.PRODUCT_CODE) as ProductName, (Select top 1 COMPANY_TITLE from Company) as CompanyTitle from STOCK_IN_PRODUCT_RECEIVE_MASTER m inner join STOCK_IN_PRODUCT_RECEIVE r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER and m.SUPPLIER=r.SUPPLIER Where m.RECEIVE_DATE>='" & DTFrom & "' and m.RECEIVE_DATE <='" & DTTo & "';"
                        cmd = New OleDbCommand(SqlText, Conn)
                        da.SelectCommand = cmd
                        If Not ds.Tables("BRANCH_SALES_DATA") Is Nothing Then ds.Tables("BRANCH_SALES_DATA").Clear()
                        da.Fill(ds, "BRANCH_SALES_DATA")

                        For Each dr As DataRow In ds.Tables("BRANCH_SALES_DATA").Rows
                            ds.Tables("AL_BRANCH_SALES_DATA").Rows.Add(dr.ItemArray)
                        Next

                    Next
                End With
            Else
                Exit Sub
            End If

            Dim cryRpt = New ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReportInventoryItemReceiveSupplierWise.rpt")
            cryRpt.SetDataSource(ds.Tables("AL_BRANCH_SALES_DATA"))

            Dim report As Report = New Report

            cryRpt.SetParameterValue("DateFrom", DTFrom)
            cryRpt.SetParameterValue("DateTo", DTTo)
            cryRpt.SetParameterValue("Company", companyTitle)
            cryRpt.SetParameterValue("UserName", UserName)

            report.CrystalReportViewer1.ReportSource = cryRpt
            report.CrystalReportViewer1.Refresh()
            report.WindowState = FormWindowState.Maximized
            report.MdiParent = Me.MdiParent
            report.Show()

            If Not IsNothing(cryRpt) Then cryRpt = Nothing
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs the stored procedure in ItemReceiveReport mode on the connection's current database,
    ''' which may still be a branch database chosen by an earlier USE, and previews the result.
    ''' </summary>
    Private Sub ButtonItemReceive_Click(sender As Object, e As EventArgs) Handles ButtonItemReceive.Click
        Dim DTFrom As Date = DTPFrom.Value.Date
        Dim DTTo As Date = DTPTo.Value.Date & " 23:59:59.000"

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The two trailing empty arguments match the fixed five-argument call used in the grid
            ' query.
            SqlText = "exec spInventoryReport1 '" & DTFrom & "','" & DTTo & "','ItemReceiveReport','',''"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("BRANCH_SALES_DATA") Is Nothing Then ds.Tables("BRANCH_SALES_DATA").Clear()
            da.Fill(ds, "BRANCH_SALES_DATA")

            Dim cryRpt = New ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReportInventoryStatusItemReceive.rpt")
            cryRpt.SetDataSource(ds.Tables("BRANCH_SALES_DATA"))

            Dim report As Report = New Report

            cryRpt.SetParameterValue("DateFrom", DTFrom)
            cryRpt.SetParameterValue("DateTo", DTTo)
            cryRpt.SetParameterValue("Company", companyTitle)
            cryRpt.SetParameterValue("UserName", UserName)

            report.CrystalReportViewer1.ReportSource = cryRpt
            report.CrystalReportViewer1.Refresh()
            report.WindowState = FormWindowState.Maximized
            report.MdiParent = Me.MdiParent
            report.Show()

            If Not IsNothing(cryRpt) Then cryRpt = Nothing
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the full receipt for one GRN, with party returns for the same challan and supplier
    ''' shown in a subreport. The grid's double-click calls it with the clicked GRN.
    ''' </summary>
    Public Sub ShowItemReceive(GRN As String)
        Try
            Me.Cursor = Cursors.WaitCursor

            ' An empty GRN ends the call straight away; the cursor is reset by hand because this
            ' exit skips the reset at the end.
            If GRN = "" Then Me.Cursor = Cursors.Default : Exit Sub
            ' Challan number and supplier code are looked up separately by GRN; each takes the
            ' first matching row.
            Dim ChallanNumner As String = GetSingleData("STOCK_IN_PRODUCT_RECEIVE_MASTER", "Challan_Number", "select top 1 Challan_Number from STOCK_IN_PRODUCT_RECEIVE_MASTER Where GRN='" & Replace(GRN, "'", "''") & "'")
            Dim Supplier As String = GetSingleData("STOCK_IN_PRODUCT_RECEIVE_MASTER", "Supplier", "select top 1 Supplier from STOCK_IN_PRODUCT_RECEIVE_MASTER Where GRN='" & Replace(GRN, "'", "''") & "'")

            If TextBoxCompanyType.Text.ToUpper() = "HEAD OFFICE" Then
                ' In head-office mode the branch comes from the picker, so the picker must still
                ' show the branch the grid was loaded for.
                Dim BranchDBName As String = GetSingleData("branches", "BRANCH_DB_NAME", "select Top 1 BRANCH_DB_NAME from branches where BRANCH_TITLE='" & Replace(ComboBoxStatusOf.Text, "'", "''") & "'")
                If BranchDBName = "" Then Me.Cursor = Cursors.Default : MessageBox.Show("Contact with Belnelor.", belnelor) : Exit Sub
                ' The bill procedure receives the challan, a fixed date-time literal, 0, the
                ' supplier code and a mode name; only the challan and supplier change per call.
                SqlText = "use " & BranchDBName & ";  exec [SpInventoryBillPrint] '" & Replace(ChallanNumner, "'", "''") & "','2/23/2016 9:25:48 AM',0,'" & Replace(Supplier, "'", "''") & "','InventoryStockReceiveAndReturn'"
            Else
                SqlText = "exec [SpInventoryBillPrint] '" & Replace(ChallanNumner, "'", "''") & "','2/23/2016 9:25:48 AM',0,'" & Replace(Supplier, "'", "''") & "','InventoryStockReceiveAndReturn'"
            End If
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("AL_BRANCH_SALES_DATA") Is Nothing Then ds.Tables("AL_BRANCH_SALES_DATA").Clear()
            da.Fill(ds, "AL_BRANCH_SALES_DATA")

            ' Return rows are matched on the supplier's party name, found from the supplier code,
            ' not on the code itself. A supplier with no party row gives an empty name and so no
            ' returns.
            SqlText = "select *,(Select PRODUCT_NAME_DISPLAY from Product p Where p.PRODUCT_CODE=r.PRODUCT_CODE) as ProductName from STOCK_OUT_PRODUCT_PARTY_RETURN r Where CHALLAN_NUMBER='" & Replace(ChallanNumner, "'", "''") & "' and SUPPLIER='" & Replace(GetSingleData("Party", "PARTY_NAME", "select top 1 PARTY_NAME from Party where PARTY_CODE='" & Replace(Supplier, "'", "''") & "'"), "'", "''") & "'"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("StockInSubReport") Is Nothing Then ds.Tables("StockInSubReport").Clear()
            da.Fill(ds, "StockInSubReport")

            Dim cryRpt = New ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReportInventoryStockReceive.rpt")
            cryRpt.SetDataSource(ds.Tables("AL_BRANCH_SALES_DATA"))
            ' The main report and its PartyReturn subreport are bound to separate tables, so both
            ' fills must succeed before the viewer opens.
            cryRpt.Subreports("PartyReturn").SetDataSource(ds.Tables("StockInSubReport"))

            Dim report As Report = New Report

            cryRpt.SetParameterValue("ReportType", "")

            report.CrystalReportViewer1.ReportSource = cryRpt
            report.CrystalReportViewer1.Refresh()
            report.WindowState = FormWindowState.Maximized
            report.MdiParent = Me.MdiParent
            report.Show()

            If Not IsNothing(cryRpt) Then cryRpt = Nothing
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Supplier-wise detail report for the connection's current database only, using the same join
    ''' as the head-office version but without a USE prefix.
    ''' </summary>
    Private Sub ButtonItemReceiveSupplier_Click(sender As Object, e As EventArgs) Handles ButtonItemReceiveSupplier.Click
        Dim DTFrom As Date = DTPFrom.Value.Date
        Dim DTTo As Date = DTPTo.Value.Date & " 23:59:59.000"

        Try
            Me.Cursor = Cursors.WaitCursor

            SqlText = "select m.*,r.BATCH,r.ExpireDate,r.PRICE,r.PRODUCT_CODE,r.QUANTITY,r.VAT , (Select PARTY_NAME from PARTY Where PARTY_CODE=m.SUPPLIER) as SupplierName, (Select PRODUCT_NAME_DISPLAY from Product where Product.PRODUCT_CODE=r.PRODUCT_CODE) as ProductName, (Select top 1 COMPANY_TITLE from Company) as CompanyTitle from STOCK_IN_PRODUCT_RECEIVE_MASTER m inner join STOCK_IN_PRODUCT_RECEIVE r on m.CHALLAN_NUMBER=r.CHALLAN_NUMBER and m.SUPPLIER=r.SUPPLIER Where m.RECEIVE_DATE>='" & DTFrom & "' and m.RECEIVE_DATE <='" & DTTo & "';"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd
            If Not ds.Tables("BRANCH_SALES_DATA") Is Nothing Then ds.Tables("BRANCH_SALES_DATA").Clear()
            da.Fill(ds, "BRANCH_SALES_DATA")

            Dim cryRpt = New ReportDocument
            cryRpt.Load(ResourcePath & "\Reports\CrystalReportInventoryItemReceiveSupplierWise.rpt")
            cryRpt.SetDataSource(ds.Tables("BRANCH_SALES_DATA"))

            Dim report As Report = New Report

            cryRpt.SetParameterValue("DateFrom", DTFrom)
            cryRpt.SetParameterValue("DateTo", DTTo)
            cryRpt.SetParameterValue("Company", companyTitle)
            cryRpt.SetParameterValue("UserName", UserName)

            report.CrystalReportViewer1.ReportSource = cryRpt
            report.CrystalReportViewer1.Refresh()
            report.WindowState = FormWindowState.Maximized
            report.MdiParent = Me.MdiParent
            report.Show()

            If Not IsNothing(cryRpt) Then cryRpt = Nothing
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        ' Only a double-click on a GRN data cell opens the receipt; header rows and other columns
        ' are ignored.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = DataGridView1.Columns("GRN").Index Then
            ' The cell value is converted to the String parameter; an empty cell stops at
            ' ShowItemReceive's empty-GRN check.
            ShowItemReceive(DataGridView1.Item(e.ColumnIndex, e.RowIndex).Value)
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
