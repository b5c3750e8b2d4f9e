' Drives the item grid and the challan printout of a form that moves stock from one department to
' another, sharing the form-level connection, adapter `da`, dataset `ds`, `cmd`, `SqlText` and
' `foundRows` among all its methods. `FillProductList` caches the product catalogue in the
' RECEIVINGPRODUCT table, and both lookup paths read from that table: typing a code in the grid,
' or picking a name in the floating `ComboBoxProductName`. Edits to quantity or unit price
' recompute the line totals and then the form totals. Line logic only runs once the form's Shown
' event has set `frmshown`. Other methods list pending requisitions and past transfers, print a
' challan through Crystal Reports, write a challan to XML and mail a file.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class StockOutProductTransferDepartment
    Inherits System.Windows.Forms.Form

#Region "Search By Code then Barcode"

    ''' <summary>
    ''' Runs `SqlText` into the PRODUCT table and copies each row's product fields into a fresh row
    ''' of `DataGridView1`; `datarow` always equals `I`, so grid row n holds table row n.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd

        ' The table is emptied before the fill so that rows from earlier searches are not carried
        ' into this one.
        If (Not ds.Tables("PRODUCT") Is Nothing) Then ds.Tables("PRODUCT").Clear()

        da.Fill(ds, "PRODUCT")


        ' Both grids are emptied, so any line items already entered are lost when a search loads.
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()

        Dim dt As DataTable
        Dim datarow As Integer

        dt = ds.Tables("PRODUCT")

        datarow = 0
        For I = 0 To dt.Rows.Count - 1

            DataGridView1.Rows.Add()
            DataGridView1("PRODUCT_CODE", datarow).Value = dt.Rows(I)("PRODUCT_CODE")
            DataGridView1("PRODUCT_NAME", datarow).Value = dt.Rows(I)("PRODUCT_NAME")

            DataGridView1("PRODUCT_UNIT_COST", datarow).Value = dt.Rows(I)("PRODUCT_UNIT_COST")
            DataGridView1("PRODUCT_GROUP", datarow).Value = dt.Rows(I)("PRODUCT_GROUP")
            DataGridView1("PRODUCT_SUB_GROUP", datarow).Value = dt.Rows(I)("PRODUCT_SUB_GROUP")
            DataGridView1("PRODUCT_SUPPLIER", datarow).Value = dt.Rows(I)("PRODUCT_SUPPLIER")
            DataGridView1("PRODUCT_SIZE", datarow).Value = dt.Rows(I)("PRODUCT_SIZE")
            DataGridView1("PRODUCT_COLOR", datarow).Value = dt.Rows(I)("PRODUCT_COLOR")
            DataGridView1("PRODUCT_STYLE", datarow).Value = dt.Rows(I)("PRODUCT_STYLE")

            datarow += 1
        Next I
        dt = Nothing
    End Sub

    Private Sub LoadDataFromGrid()

        ' `CurrentRow` must exist here; with no current row this line throws a
        ' NullReferenceException.
        Dim I As Integer = DataGridView1.CurrentRow.Index


        With DataGridView1

        End With
    End Sub
#End Region

    ''' <summary>
    ''' Focus and mouse hover both turn the caption red, and leaving either turns it black, so
    ''' moving the mouse off a focused button turns it black while it keeps focus.
    ''' </summary>
    Private Sub btnSave_GotFocus(sender As Object, e As System.EventArgs) Handles btnSave.GotFocus

        btnSave.ForeColor = Color.Red
    End Sub


    Private Sub btnSave_LostFocus(sender As Object, e As System.EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub
    Private Sub btnSave_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red

    End Sub
    Private Sub btnSave_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave

        btnSave.ForeColor = Color.Black
    End Sub
    Private Sub ButtonPrintBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintBill.Click
        ' A challan number is required because it is the only value bound to the report query.
        If (TextBoxChallanNo.Text = "") Then
            MessageBox.Show("Provide Challan No.", belnelor)
            TextBoxChallanNo.Focus()
            Exit Sub
        End If


        ' OleDb binds `?` by position, so the `@ChallanNo` name below does not matter; only its
        ' order does.
        SqlText = "exec spInventoryReport1 '2018-02-17 18:54:38.733','2022-02-19 18:54:38.733','InventoryTransferDeparment','','',?"


        Me.Cursor = Cursors.WaitCursor

        Try

            ' This local `cmd` shadows the form field, so the shared command is left untouched by
            ' the print.
            Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ChallanNo", TextBoxChallanNo.Text)
            da.SelectCommand = cmd

            ' Constraint checks are turned off so that the fill cannot fail on keys or nulls, and
            ' clearing every table leaves the report table as the only result of this query.
            ds.EnforceConstraints = False
            ds.Tables.Clear()
            ' `ds.Tables.Clear` also dropped RECEIVINGPRODUCT, so it is rebuilt here for the
            ' lookups. This call replaces `da.SelectCommand`, which is why the report command is
            ' assigned again on the next line.
            FillProductList()
            da.SelectCommand = cmd

            da.Fill(ds, "Report") ''table name
        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            Dim ObjRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report file is loaded from `ResourcePath`, and its data source is the table
            ' filled above; the `UserName` and `PadPrint` report parameters must exist in that
            ' file.
            ObjRpt.Load(ResourcePath + "\Reports\CrystalReportInventoryTransferDepartment.rpt")
            ObjRpt.SetDataSource(ds.Tables("Report"))

            Dim frmRpt As New Report
            ObjRpt.SetParameterValue("UserName", UserName)
            ObjRpt.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            frmRpt.CrystalReportViewer1.ReportSource = ObjRpt     ''use your viewer name
            frmRpt.CrystalReportViewer1.Refresh()           ''use your viewer name
            frmRpt.WindowState = FormWindowState.Maximized
            ' The viewer opens as a maximised child of this form's MDI parent, so it stays open
            ' after this method returns.
            frmRpt.MdiParent = Me.MdiParent

            frmRpt.Show()
            ' Clearing the local only drops this reference; the viewer still holds the report
            ' document.
            If Not IsNothing(ObjRpt) Then ObjRpt = Nothing

        Catch rptEX As Exception
            MessageBox.Show(rptEX.Message)
        End Try


        Me.Cursor = Cursors.Default


    End Sub
    Private Sub clearValues()

        TextBoxRemarks.Text = ""

    End Sub

    ''' <summary>
    ''' Totals are summed again so that removed lines no longer count toward them.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        recalculateAmount()
    End Sub
    Private Sub DataGridView1_Click(sender As Object, e As System.EventArgs) Handles DataGridView1.Click
        ' These checks only show a message and move focus; the click itself goes through.
        If (ComboBoxDepartment.Text = "") Then
            ComboBoxDepartment.Focus()
            MessageBox.Show("Select Transfer To")
        ElseIf (CheckBoxRequisitionNo.Checked And TextBoxRequisitionNo.Text = "") Then
            TextBoxRequisitionNo.Focus()
            MessageBox.Show("Provide Requisition Number.")

        End If

    End Sub
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' The serial is the zero-based index plus one, so row 0 shows 1. It is only written when a
        ' row is entered, so serials can lag behind after rows are deleted.
        DataGridView1("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub
    ''' <summary>
    ''' Every key released in the requisition box queries the database again.
    ''' </summary>
    Private Sub TextBoxOrderNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxRequisitionNo.KeyUp
        LoadOrderItems()
    End Sub

    Private Sub LoadOrderItems()

        Try

            ' The inner select maps each item's name to a product code, so each name must match at
            ' most one product row. The order number comes from the requisition box.
            SqlText = "select (select PRODUCT_CODE from Product Where Product_Name=InventoryName) as InventoryCode, InventoryName, OrderQuantity, Rate from InventoryPurchaseOrderItems Where PurchaseOrderNumber=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@PurchaseOrderNumber", TextBoxRequisitionNo.Text)
            da.SelectCommand = cmd

            If (Not ds.Tables("ExistingInvoiceRecords") Is Nothing) Then ds.Tables("ExistingInvoiceRecords").Clear()

            da.Fill(ds, "ExistingInvoiceRecords")

            ' The grids are only replaced when the order has items; with no match the current
            ' lines stay as they are.
            If (ds.Tables("ExistingInvoiceRecords").Rows.Count > 0) Then

                DataGridView1.Rows.Clear()
                DataGridView2.Rows.Clear()

                Dim dt As DataTable
                Dim datarow As Integer
                dt = ds.Tables("ExistingInvoiceRecords")

                datarow = 0
                For I = 0 To ds.Tables("ExistingInvoiceRecords").Rows.Count - 1

                    DataGridView1.Rows.Add()
                    DataGridView1("SN", datarow).Value = datarow + 1
                    DataGridView1("ProductCode", datarow).Value = dt.Rows(I)("InventoryCode")
                    DataGridView1("dgvProductName", datarow).Value = dt.Rows(I)("InventoryName")
                    DataGridView1("Qty", datarow).Value = dt.Rows(I)("OrderQuantity")
                    DataGridView1("UnitPrice", datarow).Value = dt.Rows(I)("Rate")
                    ' The expiry defaults to the current date and time; the user can change it
                    ' afterwards.
                    DataGridView1("ExpireDate", datarow).Value = Now
                    datarow += 1
                Next I
                dt = Nothing


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Caches code, name, stock, cost, sale price, VAT and supplier for every product.
    ''' RECEIVINGPRODUCT is the table that the code and name lookups search, and it also feeds the
    ''' name combo.
    ''' </summary>
    Public Sub FillProductList()
        'all products
        SqlText = "select Product_Code, Product_Name, PRODUCT_STOCK_IN_HAND,PRODUCT_UNIT_COST, PRODUCT_SALES_PRICE, PRODUCT_VAT, PRODUCT_SUPPLIER from product"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd


        If (Not ds.Tables("RECEIVINGPRODUCT") Is Nothing) Then ds.Tables("RECEIVINGPRODUCT").Clear()

        da.Fill(ds, "RECEIVINGPRODUCT")

        Call PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
    End Sub
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Try

            ' Row -1 is the header. The `frmshown` guard keeps fills made before the form is shown
            ' from running the line logic.
            If Not (e.RowIndex = -1) And frmshown = 1 Then
                '***************Column Value Validation*************
                If (e.ColumnIndex = DataGridView1.Columns("Qty").Index Or e.ColumnIndex = DataGridView1.Columns("UnitPrice").Index) Then


                    ' Example: with a unit price of 12.5 and a Qty of 4, TotalCostPrice becomes
                    ' 50. `Val` turns an empty or non-numeric cell into 0, so a blank Qty gives a
                    ' total of 0. Writing to these columns raises this event again, but they match
                    ' neither branch, so it does not loop.
                    DataGridView1("UnitVAT", e.RowIndex).Value = 0
                    DataGridView1("TotalCostPrice", e.RowIndex).Value = Val(DataGridView1("UnitPrice", e.RowIndex).Value) * Val(DataGridView1("Qty", e.RowIndex).Value)
                    DataGridView1("TotalSalePrice", e.RowIndex).Value = Val(DataGridView1("UnitSalePrice", e.RowIndex).Value) * Val(DataGridView1("Qty", e.RowIndex).Value)


                    recalculateAmount()
                End If
                If (e.ColumnIndex = DataGridView1.Columns("ProductCodeSearch").Index) Then
                    ' Single quotes are doubled for the filter, so O'Neil becomes 'O''Neil'. `&
                    ' ""` turns an empty cell into an empty string, and only the first match is
                    ' used.
                    foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Code='" & Replace(DataGridView1.Item(DataGridView1.Columns("ProductCodeSearch").Index, e.RowIndex).Value & "", "'", "''") & "'")

                    If foundRows.Length > 0 Then
                        DataGridView1("ProductCode", e.RowIndex).Value = foundRows(0)("Product_Code")
                        DataGridView1("dgvProductName", e.RowIndex).Value = foundRows(0)("Product_Name")
                        DataGridView1("Stock", e.RowIndex).Value = foundRows(0)("PRODUCT_STOCK_IN_HAND")
                        ' Setting UnitPrice raises this event again, so the totals branch runs as
                        ' a nested call at this point.
                        DataGridView1("UnitPrice", e.RowIndex).Value = foundRows(0)("PRODUCT_UNIT_COST")
                        DataGridView1("UnitVATP", e.RowIndex).Value = foundRows(0)("PRODUCT_VAT")
                        DataGridView1("UnitSalePrice", e.RowIndex).Value = foundRows(0)("PRODUCT_SALES_PRICE")


                    End If
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub
    ''' <summary>
    ''' Returns one more than the number of receipts of this product dated in the current year, so
    ''' three earlier receipts give batch 4.
    ''' </summary>
    Private Function getAutoBatch(ByVal pID As String) As String
        '' For Auto SI Generation
        SqlText = "select count(Product_Code)+1 as Batch from STOCK_IN_PRODUCT_RECEIVE Where year(Receive_Date)=year(getdate()) and Product_Code='" + Replace(pID, "'", "''") + "'"

        getAutoBatch = GetSingleData("STOCK_IN_PRODUCT_RECEIVE", "Batch", SqlText)

    End Function
    ''' <summary>
    ''' The overlay combo is placed from the cell's old screen rectangle, so it is hidden whenever
    ''' scrolling or sorting moves the cells.
    ''' </summary>
    Private Sub DataGridView1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView1.Scroll
        ComboBoxProductName.Visible = False
    End Sub
    Private Sub DataGridView1_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Sorted
        ComboBoxProductName.Visible = False
    End Sub
    Private Sub FormStockInProductReceiveMulty_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Turns on the line logic in `CellValueChanged`.
        frmshown = 1
    End Sub
    Private Sub ComboBoxProductName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxProductName.LostFocus
        setProduct()
    End Sub
    ''' <summary>
    ''' Applies the name chosen in the overlay combo to the row saved in `DatagridProductNameRow` by
    ''' `EditingControlShowing`.
    ''' </summary>
    Private Sub setProduct()
        Try


            ' If any other row already holds this name, the method leaves at once, so the product
            ' is not added twice; the combo stays visible in that case.
            For I = 0 To DataGridView1.Rows.Count - 1
                If Not I = DatagridProductNameRow And DataGridView1.Item("dgvProductName", I).Value = ComboBoxProductName.Text Then
                    Exit Sub
                End If
            Next
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Name='" + Replace(ComboBoxProductName.Text, "'", "''") + "'")
            If foundRows.Length > 0 Then
                'Search By Name
                DataGridView1("ProductCode", DatagridProductNameRow).Value = foundRows(0)("Product_Code")
                DataGridView1("dgvProductName", DatagridProductNameRow).Value = ComboBoxProductName.Text
                DataGridView1("Stock", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_STOCK_IN_HAND")

                DataGridView1("UnitPrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_UNIT_COST")
                ' Default VAT is only copied when the include-VAT box is ticked; otherwise it is
                ' 0.
                DataGridView1("UnitVATP", DatagridProductNameRow).Value = IIf(CheckBoxIncludeDefaultVAT.Checked, foundRows(0)("PRODUCT_VAT"), 0)
                DataGridView1("UnitSalePrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_SALES_PRICE")

                ' Resetting Qty to 0 raises `CellValueChanged`, which sets this line's totals to 0
                ' until a quantity is entered.
                DataGridView1("Qty", DatagridProductNameRow).Value = 0

                DataGridView1("Batch", DatagridProductNameRow).Value = ""

                DataGridView1("BatchQuantity", DatagridProductNameRow).Value = ""
                DataGridView1("BatchReceiveDate", DatagridProductNameRow).Value = ""

            End If

            ComboBoxProductName.Visible = False
            ' Marks the current cell as dirty so the grid treats the row as edited.
            DataGridView1.NotifyCurrentCellDirty(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub


    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        '**************Load Combobox**************
        Try
            ComboBoxProductName.Visible = False
            ' The combo only appears for the product-name column; every other column keeps the
            ' plain editor.
            If Not (DataGridView1.CurrentCellAddress.X = DataGridView1.Columns("dgvProductName").Index) Then Exit Sub

            ComboBoxProductName.Text = e.Control.Text
            ' The combo is given the grid's parent so that its location shares the grid's
            ' coordinate space.
            ComboBoxProductName.Parent = DataGridView1.Parent

            ' The cell rectangle is relative to the grid, so the grid's location is added. For
            ' example, a grid at (10,50) and a cell at (120,44) place the combo at (130,94).
            ComboBoxProductName.Location = DataGridView1.Location + DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("dgvProductName").Index, DataGridView1.CurrentCell.RowIndex, False).Location

            ComboBoxProductName.Visible = True
            ' Saved so `setProduct` knows which row to fill after the combo loses focus.
            DatagridProductNameRow = DataGridView1.CurrentRow.Index
            ComboBoxProductName.BringToFront()
            ComboBoxProductName.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonRefreshRequisition_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRefreshRequisition.Click
        LoadRequisitionList()
    End Sub
    Private Sub LoadRequisitionList()
        Try

            ' Lists requisitions that are approved (they have an approval date) and not yet
            ' transferred.
            SqlText = "select * from InventoryRequisitionMasterDepartment where IsTransfered is null and AuthorizationApproveDate is not null"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If (Not ds.Tables("RequisitionList") Is Nothing) Then ds.Tables("RequisitionList").Clear()

            da.Fill(ds, "RequisitionList")

            DataGridViewRequisition.Rows.Clear()

            If (ds.Tables("RequisitionList").Rows.Count > 0) Then


                Dim dt As DataTable = ds.Tables("RequisitionList")

                ' The grid was just cleared, so row `I` of the table lands in grid row `I`.
                For I = 0 To dt.Rows.Count - 1

                    DataGridViewRequisition.Rows.Add()
                    DataGridViewRequisition("RequisitionNumber", I).Value = dt.Rows(I)("RequisitionNumber")
                    DataGridViewRequisition("RequisitionFrom", I).Value = dt.Rows(I)("RequisitionFrom")
                    DataGridViewRequisition("RequisitionDate", I).Value = dt.Rows(I)("RequisitionDate")
                    DataGridViewRequisition("RequisitionPreparedBy", I).Value = dt.Rows(I)("RequisitionPreparedBy")

                Next I
                dt = Nothing


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub ButtonShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonShow.Click

        DisplayData()

    End Sub

    ''' <summary>
    ''' Lists the transfers made between the two dates (the whole To day included), as
    ''' StockOutProductTransfer does.
    ''' </summary>
    Private Sub DisplayData()
        SqlText = "SELECT [CHALLAN_NUMBER],[RequisitionNumber],[TRANSFER_TO],[TRANSFER_DATE],[REF_NUMBER],[TRANSFER_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[TotalCostPrice],[TotalPrice] FROM [STOCK_OUT_PRODUCT_TRANSFER_MASTER] WHERE [TRANSFER_DATE] between ? AND ?"
        Me.Cursor = Cursors.WaitCursor
        Try
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@DateFrom", DTPFrom.Value.Date)
            ' The end bound is the To day's midnight plus one day minus one millisecond, so
            ' transfers made late on the To day are included.
            cmd.Parameters.AddWithValue("@DateTo", DTPTo.Value.Date.AddDays(1).AddMilliseconds(-1))
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            If ds.Tables("MATERIAL_RECEIVE") IsNot Nothing Then ds.Tables("MATERIAL_RECEIVE").Clear()
            da.Fill(ds, "MATERIAL_RECEIVE")
            DataGridViewMaterialReceive.Rows.Clear()
            For Each row As DataRow In ds.Tables("MATERIAL_RECEIVE").Rows
                ' `ItemArray` is added by position, so the grid's columns must follow the same
                ' order as the eleven selected columns.
                DataGridViewMaterialReceive.Rows.Add(row.ItemArray)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sums the line totals into the cost and sales boxes, as StockOutProductTransfer does.
    ''' </summary>
    Private Sub recalculateAmount()
        Dim MainAmountCost As Double = 0, MainAmountSales As Double = 0
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' `Val` reads an empty cell as 0, so blank rows, including a new-entry row, add
            ' nothing.
            MainAmountCost += Val(DataGridView1.Item("TotalCostPrice", i).Value)
            MainAmountSales += Val(DataGridView1.Item("TotalSalePrice", i).Value)
        Next
        ' The Double totals are converted to text implicitly.
        TextBoxTotalCostPrice.Text = MainAmountCost
        TextBoxTotalSalesPrice.Text = MainAmountSales
    End Sub

    ''' <summary>
    ''' Writes the challan's transfer lines, with their schema, to FileName as XML for the
    ''' receiving side to read, as StockOutProductTransfer does.
    ''' </summary>
    Private Sub CreateDataFile(ByVal ChallanNo As String, ByVal FileName As String)
        Try
            ' A separate command and adapter are used here, so the shared `da` and `ds` are not
            ' changed.
            Dim FileCommand As New OleDbCommand("select TRANSFER_TO, TRANSFER_DATE, TRANSFER_FROM, REF_NUMBER, PRODUCT_Code, Quantity, Price, VAT, BATCH, [ExpireDate] from STOCK_OUT_PRODUCT_TRANSFER_MASTER m inner join STOCK_OUT_PRODUCT_TRANSFER t on m.CHALLAN_NUMBER=t.CHALLAN_NUMBER where m.CHALLAN_NUMBER=?", Conn)
            FileCommand.Parameters.AddWithValue("@ChallanNumber", ChallanNo)
            Dim Report As New DataTable("Report")
            Using FileAdapter As New OleDbDataAdapter(FileCommand)
                FileAdapter.Fill(Report)
            End Using
            ' Writing the schema lets the reader load the file back with its column types.
            Report.WriteXml(FileName, XmlWriteMode.WriteSchema)
        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mails the data file (TextBoxFile) to the addresses of the 'Inventory File Transfer' row of
    ''' EmailCommunication, with that row's subject and body.
    ''' </summary>
    Private Sub Send_File_Transfer_EMail()
        Try
            ' `coalesce` supplies port 587 when `SMTPPort` is null.
            SqlText = "SELECT [NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],coalesce([SMTPPort],587) as SMTPPort FROM [EmailCommunication] Where EmailFor='Inventory File Transfer'"
            da.SelectCommand = New OleDbCommand(SqlText, Conn)
            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")
            ' With no settings row, the method shows a message and sends nothing.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            ' Only the first matching row is used.
            With ds.Tables("EmailCommunicationTable").Rows(0)
                Dim SmtpServer As New Net.Mail.SmtpClient(.Item("SMTPHost").ToString.Trim, CInt(.Item("SMTPPort")))
                ' The SMTP client always uses SSL, with the stored user name and password as
                ' credentials, before the file path, recipients and text are passed to
                ' `Send_EMail`.
                SmtpServer.EnableSsl = True
                SmtpServer.Credentials = New Net.NetworkCredential(.Item("NetworkCredentialUserName").ToString, .Item("NetworkCredentialPassword").ToString)
                Send_EMail(TextBoxFile.Text, .Item("MailTo").ToString, .Item("MailFrom").ToString, .Item("MailSubject").ToString, .Item("MailBody").ToString, SmtpServer, True)
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
