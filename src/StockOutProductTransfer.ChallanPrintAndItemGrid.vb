' Fills this form's grids from the database, keeps the item grid's product details and totals in
' step with edits, and prints a transfer challan as a Crystal Reports document. Each loader builds
' a command, sets it as the SelectCommand of the shared adapter, clears or removes its named table
' in the shared dataset and fills it again, so each table name is reused across calls. Product
' code search and the product name combo both look up rows in the RECEIVINGPRODUCT table, so
' FillProductList must run before either can find a product. A floating combo box is laid over the
' product name cell during editing and writes its choice back to the remembered row when it loses
' focus. Totals in the cell-change handler are only computed once the Shown handler has set
' frmshown to 1.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockOutProductTransfer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the given SQL into the PRODUCT table and copies each row into DataGridView1 by column
    ''' name, after emptying both grids. The table is cleared, not dropped, so Fill refills the same
    ''' schema; without the clear, rows from earlier calls would pile up. j always equals i here
    ''' because the grid starts empty.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)

        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not ds.Tables("PRODUCT") Is Nothing Then
            ds.Tables("PRODUCT").Clear()
        End If
        da.Fill(ds, "PRODUCT")

        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        With ds.Tables("PRODUCT")
            Dim j As Integer = 0
            For i As Integer = 0 To .Rows.Count - 1
                DataGridView1.Rows.Add()

                DataGridView1.Item("PRODUCT_CODE", j).Value = .Rows(i).Item("PRODUCT_CODE")
                DataGridView1.Item("PRODUCT_NAME", j).Value = .Rows(i).Item("PRODUCT_NAME")
                DataGridView1.Item("PRODUCT_UNIT_COST", j).Value = .Rows(i).Item("PRODUCT_UNIT_COST")
                DataGridView1.Item("PRODUCT_GROUP", j).Value = .Rows(i).Item("PRODUCT_GROUP")
                DataGridView1.Item("PRODUCT_SUB_GROUP", j).Value = .Rows(i).Item("PRODUCT_SUB_GROUP")
                DataGridView1.Item("PRODUCT_SUPPLIER", j).Value = .Rows(i).Item("PRODUCT_SUPPLIER")
                DataGridView1.Item("PRODUCT_SIZE", j).Value = .Rows(i).Item("PRODUCT_SIZE")
                DataGridView1.Item("PRODUCT_COLOR", j).Value = .Rows(i).Item("PRODUCT_COLOR")
                DataGridView1.Item("PRODUCT_STYLE", j).Value = .Rows(i).Item("PRODUCT_STYLE")
                j = j + 1

            Next
        End With
    End Sub

    Private Sub LoadDataFromGrid()
        Dim i As Integer = DataGridView1.CurrentRow.Index
        With DataGridView1
        End With
    End Sub


    ''' <summary>
    ''' The btnSave handlers colour the text red on focus or hover and black when either ends; the
    ''' two are tracked separately, so moving the mouse away turns it black even while the button
    ''' still has focus.
    ''' </summary>
    Private Sub btnSave_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.GotFocus
        btnSave.ForeColor = Color.Red
    End Sub
    Private Sub btnSave_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.LostFocus
        btnSave.ForeColor = Color.Black
    End Sub
    Private Sub btnSave_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseHover
        btnSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.MouseLeave
        btnSave.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Joins the challan header, its item lines, each item's product row and the first Company row
    ''' into one flat table, so every item row carries the header and company columns the report
    ''' reads. A Nothing challan number is sent as an empty string rather than DBNull.
    ''' </summary>
    Public Sub ChallanPrint(ByVal ChallanNo As String)
        SqlText = "Select * from STOCK_OUT_PRODUCT_TRANSFER_MASTER m inner join STOCK_OUT_PRODUCT_TRANSFER t On m.CHALLAN_NUMBER=t.CHALLAN_NUMBER inner join product p On t.PRODUCT_CODE=p.PRODUCT_CODE cross join (Select top 1 * from Company) c where m.CHALLAN_NUMBER=?"
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cmd As New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ChallanNo", If(ChallanNo, ""))
            da.SelectCommand = cmd
            ' Constraint checks are switched off for the whole shared dataset before the fill, and
            ' nothing here turns them back on.
            ds.EnforceConstraints = False
            ' Only the previous report table is dropped, so RECEIVINGPRODUCT, RequisitionList and
            ' the other tables this form reads stay available to the product lookups.
            If Not ds.Tables("Report") Is Nothing Then
                ' Removing the table rather than clearing it makes each fill build its columns
                ' afresh from this query.
                ds.Tables.Remove("Report")
            End If
            da.Fill(ds, "Report")
        Catch ex As OleDbException
            ' Only database errors are caught here; the cursor is restored and the method returns
            ' before any report is built.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Return
        End Try
        Try
            Dim reportDoc As New ReportDocument
            ' The report layout file is loaded from the Reports folder under ResourcePath.
            reportDoc.Load(ResourcePath + "\Reports\CrystalReportInventoryStockOutProductTransfer.rpt")
            reportDoc.SetDataSource(ds.Tables("Report"))
            reportDoc.PrintOptions.PaperSize = PaperSize.PaperA4
            reportDoc.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Dim frmR As New Report
            ' The report receives the pad-print checkbox state as its PadPrint parameter.
            reportDoc.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            frmR.CrystalReportViewer1.ReportSource = reportDoc
            frmR.CrystalReportViewer1.Refresh()
            frmR.WindowState = FormWindowState.Maximized
            ' The viewer opens as a maximised child of the same MDI parent as this form.
            frmR.MdiParent = MdiParent
            frmR.Show()

            If Not IsNothing(reportDoc) Then reportDoc = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reached after both a successful print and a report error, so the wait cursor is cleared
        ' either way.
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub ButtonPrintBill_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPrintBill.Click
        ' Only a fully empty box is refused; a number made of spaces is passed on to the query.
        If TextBoxChallanNo.Text = "" Then
            MessageBox.Show("Provide Challan No.", belnelor)
            TextBoxChallanNo.Focus()
        Else
            ChallanPrint(TextBoxChallanNo.Text)
        End If
    End Sub
    Private Sub clearValues()
        TextBoxRemarks.Text = ""
    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridView1.RowsRemoved
        ' Recomputing after a delete keeps the totals from still counting removed rows.
        recalculateAmount()

    End Sub

    Private Sub DataGridView1_GotFocus(sender As Object, e As EventArgs) Handles DataGridView1.GotFocus
        ' Focus is sent back to the missing field before the message is shown; the grid is left
        ' usable, so these checks only prompt.
        If ComboBoxTransferTo.Text = "" Then
            ComboBoxTransferTo.Focus()
            MessageBox.Show("Select Transfer To")
            Exit Sub
        End If
        If CheckBoxRequisitionNo.Checked = True And TextBoxRequisitionNo.Text = "" Then
            TextBoxRequisitionNo.Focus()
            MessageBox.Show("Provide Requisition Number.")
            Exit Sub
        End If

    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' SN is rewritten whenever a row is entered, so numbering follows the row's current
        ' position after sorts or deletes only once that row is visited.
        DataGridView1.Item("SN", e.RowIndex).Value = e.RowIndex + 1
    End Sub

    Private Sub TextBoxOrderNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRequisitionNo.KeyUp
        ' Every key release in the requisition box reruns the item query, one query per keystroke.
        LoadOrderItems()
    End Sub

    ''' <summary>
    ''' Loads the line items stored under the typed number and finds each product code with a
    ''' subquery on the product name. A name with no matching product leaves InventoryCode null, and
    ''' a name matching several products makes the query fail, which the catch reports.
    ''' </summary>
    Private Sub LoadOrderItems()
        Try
            SqlText = "select (select PRODUCT_CODE from Product Where Product_Name=InventoryName) as InventoryCode, InventoryName, OrderQuantity, Rate from InventoryPurchaseOrderItems Where PurchaseOrderNumber=?"
            cmd = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@PurchaseOrderNumber", TextBoxRequisitionNo.Text)
            da.SelectCommand = cmd

            If Not ds.Tables("ExistingInvoiceRecords") Is Nothing Then

                ds.Tables("ExistingInvoiceRecords").Clear()
            End If
            da.Fill(ds, "ExistingInvoiceRecords")

            ' The grids are only replaced when the number matches rows, so a partly typed number
            ' that matches nothing leaves the current items in place.
            If ds.Tables("ExistingInvoiceRecords").Rows.Count > 0 Then
                DataGridView1.Rows.Clear()
                DataGridView2.Rows.Clear()
                With ds.Tables("ExistingInvoiceRecords")
                    Dim j As Integer = 0
                    For i As Integer = 0 To ds.Tables("ExistingInvoiceRecords").Rows.Count - 1
                        DataGridView1.Rows.Add()

                        DataGridView1.Item("SN", j).Value = j + 1
                        DataGridView1.Item("ProductCode", j).Value = .Rows(i).Item("InventoryCode")
                        DataGridView1.Item("dgvProductName", j).Value = .Rows(i).Item("InventoryName")
                        DataGridView1.Item("Qty", j).Value = .Rows(i).Item("OrderQuantity")
                        DataGridView1.Item("UnitPrice", j).Value = .Rows(i).Item("Rate")
                        ' Each loaded line gets the current date and time as its expiry date.
                        DataGridView1.Item("ExpireDate", j).Value = Now
                        j = j + 1
                    Next
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the product lookup table used by code search, the name combo and setProduct, then
    ''' fills the combo from its Product_Name and Product_Code columns.
    ''' </summary>
    Public Sub FillProductList()

        SqlText = "select Product_Code, Product_Name, PRODUCT_STOCK_IN_HAND,PRODUCT_UNIT_COST, PRODUCT_SALES_PRICE, PRODUCT_VAT, PRODUCT_SUPPLIER from product"
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If Not ds.Tables("RECEIVINGPRODUCT") Is Nothing Then
            ds.Tables("RECEIVINGPRODUCT").Clear()
        End If
        da.Fill(ds, "RECEIVINGPRODUCT")
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
    End Sub
    Private Sub DataGridView1_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        Try
            ' Row index -1 is the header row; the frmshown check keeps values written before the
            ' form is shown from triggering totals.
            If e.RowIndex <> -1 And frmshown = 1 Then
                If e.ColumnIndex = DataGridView1.Columns("Qty").Index Or e.ColumnIndex = DataGridView1.Columns("UnitPrice").Index Then
                    DataGridView1.Item("UnitVAT", e.RowIndex).Value = 0
                    ' Val turns a blank cell into 0, so a missing price or quantity gives a zero
                    ' total rather than an error; for example UnitPrice 12.5 and Qty 4 give
                    ' TotalCostPrice 50.
                    DataGridView1.Item("TotalCostPrice", e.RowIndex).Value = Val(DataGridView1.Item("UnitPrice", e.RowIndex).Value) * Val(DataGridView1.Item("Qty", e.RowIndex).Value)
                    DataGridView1.Item("TotalSalePrice", e.RowIndex).Value = Val(DataGridView1.Item("UnitSalePrice", e.RowIndex).Value) * Val(DataGridView1.Item("Qty", e.RowIndex).Value)

                    recalculateAmount()

                End If
                If e.ColumnIndex = DataGridView1.Columns("ProductCodeSearch").Index Then
                    ' Single quotes in the typed code are doubled so the filter stays valid: a
                    ' code O'1 becomes the filter Product_Code='O''1'.
                    foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Code='" & Replace(Convert.ToString(DataGridView1.Item(DataGridView1.Columns("ProductCodeSearch").Index, e.RowIndex).Value), "'", "''") & "'")
                    If foundRows.Length > 0 Then
                        ' Setting UnitPrice below raises this handler again for that column, so
                        ' the totals are recomputed with the new price.
                        DataGridView1.Item("ProductCode", e.RowIndex).Value = foundRows(0).Item("Product_Code")
                        DataGridView1.Item("dgvProductName", e.RowIndex).Value = foundRows(0).Item("Product_Name")
                        DataGridView1.Item("Stock", e.RowIndex).Value = foundRows(0).Item("PRODUCT_STOCK_IN_HAND")
                        DataGridView1.Item("UnitPrice", e.RowIndex).Value = foundRows(0).Item("PRODUCT_UNIT_COST")
                        DataGridView1.Item("UnitVATP", e.RowIndex).Value = foundRows(0).Item("PRODUCT_VAT")
                        DataGridView1.Item("UnitSalePrice", e.RowIndex).Value = foundRows(0).Item("PRODUCT_SALES_PRICE")

                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub

    Private Function getAutoBatch(pID As String) As String
        ' The next batch number is the count of this product's receipts in the current calendar
        ' year plus one, so a product received 3 times this year gets batch 4. The year comes from
        ' getdate on the database server, not the client clock.
        SqlText = "select count(Product_Code)+1 as Batch from STOCK_IN_PRODUCT_RECEIVE Where year(Receive_Date)=year(getdate()) and Product_Code='" & Replace(pID, "'", "''") & "'"
        Return GetSingleData("STOCK_IN_PRODUCT_RECEIVE", "Batch", SqlText)
    End Function
    Private Sub DataGridView1_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles DataGridView1.Scroll
        ' The combo was placed over the cell when editing began, so it is hidden once scrolling or
        ' sorting moves the cell away from it.
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As System.EventArgs) Handles DataGridView1.Sorted
        ComboBoxProductName.Visible = False
    End Sub

    Private Sub FormStockInProductReceiveMulty_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        frmshown = 1
    End Sub
    Private Sub ComboBoxProductName_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxProductName.LostFocus
        setProduct()
    End Sub
    Private Sub setProduct()
        Try
            ' If another row already holds the chosen name, the method returns without filling the
            ' row or hiding the combo, so a product can sit on only one row.
            For i As Integer = 0 To DataGridView1.Rows.Count - 1
                If i <> DatagridProductNameRow And DataGridView1.Item("dgvProductName", i).Value = ComboBoxProductName.Text Then Exit Sub
            Next
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Name='" & ComboBoxProductName.Text.Replace("'", "''") & "'")
            If foundRows.Length > 0 Then
                DataGridView1.Item("ProductCode", DatagridProductNameRow).Value = foundRows(0).Item("Product_Code")
                DataGridView1.Item("dgvProductName", DatagridProductNameRow).Value = ComboBoxProductName.Text
                DataGridView1.Item("Stock", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_STOCK_IN_HAND")
                DataGridView1.Item("UnitPrice", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_UNIT_COST")
                ' The product's VAT rate is copied only when the default-VAT box is ticked;
                ' otherwise the row gets 0.
                DataGridView1.Item("UnitVATP", DatagridProductNameRow).Value = IIf(CheckBoxIncludeDefaultVAT.Checked, foundRows(0).Item("PRODUCT_VAT"), 0)
                DataGridView1.Item("UnitSalePrice", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_SALES_PRICE")
                ' Quantity goes back to 0 and the batch fields are emptied, so a newly chosen
                ' product starts with no quantity or batch details carried over from the row's
                ' previous product.
                DataGridView1.Item("Qty", DatagridProductNameRow).Value = 0
                DataGridView1.Item("Batch", DatagridProductNameRow).Value = ""
                DataGridView1.Item("BatchQuantity", DatagridProductNameRow).Value = ""
                DataGridView1.Item("BatchReceiveDate", DatagridProductNameRow).Value = ""

            End If
            ComboBoxProductName.Visible = False
            ' Marks the current cell dirty so the grid treats the programmatic change as a user
            ' edit.
            Me.DataGridView1.NotifyCurrentCellDirty(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        Try
            ComboBoxProductName.Visible = False
            ' Only the product name column gets the combo. It is moved into the grid's parent and
            ' placed at the grid's location plus the cell's display offset, and its row is
            ' remembered in DatagridProductNameRow for setProduct.
            If DataGridView1.CurrentCellAddress.X = DataGridView1.Columns("dgvProductName").Index Then
                ComboBoxProductName.Text = e.Control.Text
                ComboBoxProductName.Parent = DataGridView1.Parent
                ComboBoxProductName.Location = DataGridView1.Location + DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns.Item("dgvProductName").Index, DataGridView1.CurrentCell.RowIndex, False).Location
                ComboBoxProductName.Visible = True

                DatagridProductNameRow = DataGridView1.CurrentRow.Index
                ComboBoxProductName.BringToFront()
                ComboBoxProductName.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub

    Private Sub ButtonRefreshRequisition_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRefreshRequisition.Click
        LoadRequisitionList()
    End Sub
    Private Sub LoadRequisitionList()
        Try
            ' Only requisitions whose IsTransfered column is null are listed.
            SqlText = "select * from InventoryRequisitionMasterDepartment where IsTransfered is null"
            cmd = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            If Not ds.Tables("RequisitionList") Is Nothing Then

                ds.Tables("RequisitionList").Clear()
            End If
            da.Fill(ds, "RequisitionList")
            ' Unlike LoadOrderItems, the grid is emptied even when no requisitions come back.
            DataGridViewRequisition.Rows.Clear()
            If ds.Tables("RequisitionList").Rows.Count > 0 Then

                With ds.Tables("RequisitionList")
                    For i As Integer = 0 To .Rows.Count - 1
                        DataGridViewRequisition.Rows.Add()

                        DataGridViewRequisition.Item("RequisitionNumber", i).Value = .Rows(i).Item("RequisitionNumber")
                        DataGridViewRequisition.Item("RequisitionFrom", i).Value = .Rows(i).Item("RequisitionFrom")
                        DataGridViewRequisition.Item("RequisitionDate", i).Value = .Rows(i).Item("RequisitionDate")
                        DataGridViewRequisition.Item("RequisitionPreparedBy", i).Value = .Rows(i).Item("RequisitionPreparedBy")

                    Next
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonShow_Click(sender As System.Object, e As System.EventArgs) Handles ButtonShow.Click
        DisplayData()
    End Sub

End Class
