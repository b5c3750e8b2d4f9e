' Handles the party-return screen's stock work: listing received product batches, staging return
' lines, checking input, and listing or deleting saved returns in STOCK_OUT_PRODUCT_PARTY_RETURN.
' displaydata fills DataGridViewMaterialReceive from a date, supplier or challan filter. Clicking
' a row header there, or confirming a row deletion, copies that row's values into form-level
' fields, and deleteRecord then passes those fields as positional OleDb parameters. LoadDataP
' fills DataGridView1 with received stock, and double-clicking one of its row headers copies that
' row into DataGridView2 as a return line. Database work goes through the shared Conn, da and ds,
' and Conn is opened and closed around each non-query command.
#Region "Option and Import"
Option Explicit On

Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports System.IO.Ports


Imports System.Drawing
Imports System.Runtime.InteropServices
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
#End Region

Partial Public Class StockOutProductPartyReturn
    Inherits System.Windows.Forms.Form

#Region "Update Stock"
    ''' <summary>
    ''' Runs the spUpdateStock procedure through the form-level cmd, replacing its text, so it uses
    ''' whatever connection cmd was built with; LoadDataP builds it on Conn. Conn is opened only for
    ''' this call and closed on both the success and failure paths, so a later Open does not find it
    ''' already open.
    ''' </summary>
    Private Sub updateStock()

        SqlText = "Exec spUpdateStock"
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText

        Conn.Open()

        Try
            ' The affected-row count goes into cmdresults. On failure the message is shown and the
            ' method returns without retrying.
            cmdresults = cmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

    End Sub

#End Region

#Region "Not Valid Data"
    ''' <summary>
    ''' Returns True and focuses the offending control when the entry is unusable. Checks run in a
    ''' fixed order, so only the first problem is reported: product code, challan number, supplier,
    ''' then quantity. Trimmed text is tested, so a field holding only spaces counts as empty.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(txtProductCode.Text) = "" Then
            MessageBox.Show("Provide code", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            txtProductCode.Focus()
        ElseIf Trim(TextBoxInvoiceNumber.Text) = "" Then
            MessageBox.Show("Provide challan number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxInvoiceNumber.Focus()
        ElseIf Trim(TextBoxSupplier.Text) = "" Then
            MessageBox.Show("Select supplier", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxSupplier.Focus()
        ElseIf Not (IsNumeric(TextBoxQuantity.Text)) Or Val(TextBoxQuantity.Text) < 0.01 Then
            MessageBox.Show("Provide quantity", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxQuantity.Focus()
        Else
            ' RemainPart is read from the first matching row, and COALESCE turns a NULL into 1.
            ' Any other value forces the batch box to 1. Single quotes in the code are doubled so
            ' the text stays inside the SQL literal.
            If Val(GetSingleData("STOCK_IN_PRODUCT_RECEIVE_REMAIN", "RemainPart", "select top 1 coalesce(RemainPart,1) as RemainPart from STOCK_IN_PRODUCT_RECEIVE_REMAIN Where [PRODUCT_CODE]='" + Replace(txtProductCode.Text, "'", "''") + "'")) <> "1" Then
                TextBoxBatch.Text = "1"
            End If
            ' The available figure is the number of STOCK_IN_PRODUCT_RECEIVE_REMAIN rows for this
            ' product and batch. Example: a quantity of 5 with 3 matching rows gives 5 > 3, so the
            ' entry is rejected; with 5 matching rows it passes. An empty batch skips this check.
            If TextBoxBatch.Text <> "" And Val(TextBoxQuantity.Text) > Val(GetSingleData("STOCK_IN_PRODUCT_RECEIVE_REMAIN", "RemainQuantity", "SELECT count([PRODUCT_CODE]) as RemainQuantity FROM [STOCK_IN_PRODUCT_RECEIVE_REMAIN] Where [PRODUCT_CODE]='" + Replace(txtProductCode.Text, "'", "''") + "' and [BATCH]='" + Replace(TextBoxBatch.Text, "'", "''") + "'")) Then
                MessageBox.Show(TextBoxBatch.Text & " Batch Quantity " & Val(TextBoxQuantity.Text) & " is not available.")
                NotValidData = True
                TextBoxQuantity.Focus()
            Else
                NotValidData = False
            End If
        End If
    End Function

#End Region

#Region " LoadData(string SqlText) "
    ''' <summary>
    ''' Fills DataGridView1 with the received-product rows that SqlText returns, and reassigns the
    ''' form-level cmd as it does so. The query must return every column read below, including
    ''' NetUnitCost and Batch, or the Item lookup throws. da.Fill opens and closes Conn itself when
    ''' it is closed, so no explicit Open is needed.
    ''' </summary>
    Private Sub LoadDataP(ByVal SqlText As String)
        cmd = New OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd

        ' Clearing the previous PRODUCT rows first keeps Fill from adding the new result to the
        ' old one.
        If ds.Tables("PRODUCT") IsNot Nothing Then ds.Tables("PRODUCT").Clear()

        da.Fill(ds, "PRODUCT")

        ' Grid rows are built by hand rather than bound. dgvrow follows the grid row while i walks
        ' the table, and the two stay equal because the grid was just emptied.
        DataGridView1.Rows.Clear()

        Dim dt As DataTable
        dt = ds.Tables("PRODUCT")
        Dim dgvrow As Integer = 0
        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            DataGridView1.Rows.Add()

            DataGridView1.Item("RECEIVED_PRODUCT_CODE", dgvrow).Value = dt.Rows(i).Item("PRODUCT_CODE")
            DataGridView1.Item("RECEIVED_PRODUCT_NAME", dgvrow).Value = dt.Rows(i).Item("PRODUCT_NAME")
            DataGridView1.Item("RECEIVED_CHALLAN_NUMBER", dgvrow).Value = dt.Rows(i).Item("CHALLAN_NUMBER")

            DataGridView1.Item("RECEIVED_SUPPLIER", dgvrow).Value = dt.Rows(i).Item("SUPPLIER")

            DataGridView1.Item("RECEIVED_SUPPLIER_NAME", dgvrow).Value = dt.Rows(i).Item("SUPPLIER_NAME")
            DataGridView1.Item("RECEIVED_DATE", dgvrow).Value = dt.Rows(i).Item("RECEIVE_DATE")
            DataGridView1.Item("RECEIVED_QUANTITY", dgvrow).Value = dt.Rows(i).Item("QUANTITY")
            ' RECEIVED_PRICE carries the net unit cost, while RECEIVED_UnitSalePrice carries the
            ' sale price; the double-click handler sends them to different return columns.
            DataGridView1.Item("RECEIVED_PRICE", dgvrow).Value = dt.Rows(i).Item("NetUnitCost")
            DataGridView1.Item("RECEIVED_VAT", dgvrow).Value = dt.Rows(i).Item("VAT")
            DataGridView1.Item("RECEIVED_ExpireDate", dgvrow).Value = dt.Rows(i).Item("ExpireDate")
            DataGridView1.Item("RECEIVED_UnitSalePrice", dgvrow).Value = dt.Rows(i).Item("UnitSalePrice")
            DataGridView1.Item("BatchNo", dgvrow).Value = dt.Rows(i).Item("Batch")

            dgvrow = dgvrow + 1
        Next
        dt = Nothing

    End Sub
#End Region

#Region "Load Data From Grid"
    Private Sub LoadDataFromGrid()
        Dim RowIndex As Integer = DataGridView1.CurrentRow.Index
        With DataGridView1
        End With
    End Sub
#End Region

#Region "DataGridView1_RowHeaderMouseDoubleClick"
    ''' <summary>
    ''' Copies the current DataGridView1 row into DataGridView2 as a new return line, and refuses a
    ''' second line with the same product, supplier and challan number. Any exception is shown in a
    ''' message box, and DataGridView2 keeps whatever was written before it.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseDoubleClick
        Try
            Dim xCell As DataGridViewCell = DataGridView1.CurrentCell
            ' Rows whose product code is DBNull are ignored.
            If IsDBNull(DataGridView1.Item("RECEIVED_PRODUCT_CODE", xCell.RowIndex).Value) Then
                Exit Sub
            End If

            ' A staged row counts as a duplicate only when all three values are equal.
            For r As Int32 = 0 To DataGridView2.Rows.Count - 1
                If DataGridView2.Item("RETURN_ITEM_CODE", r).Value = DataGridView1.Item("RECEIVED_PRODUCT_CODE", xCell.RowIndex).Value And
                   DataGridView2.Item("RETURN_SUPPLIER", r).Value = DataGridView1.Item("RECEIVED_SUPPLIER", xCell.RowIndex).Value And
                   DataGridView2.Item("RETURN_INVOICE_NUMBER", r).Value = DataGridView1.Item("RECEIVED_CHALLAN_NUMBER", xCell.RowIndex).Value Then
                    MessageBox.Show("Item already selected.")
                    Exit Sub
                End If
            Next
            ' The new row's index is taken as the old row count. That is where Rows.Add puts the
            ' row when the grid has no new-row placeholder at the end.
            Dim rowindex As Int32 = DataGridView2.Rows.Count

            DataGridView2.Rows.Add()

            DataGridView2.Item("RETURN_ITEM_CODE", rowindex).Value = DataGridView1.Item("RECEIVED_PRODUCT_CODE", xCell.RowIndex).Value
            DataGridView2.Item("RETURN_PRODUCT_NAME", rowindex).Value = DataGridView1.Item("RECEIVED_PRODUCT_NAME", xCell.RowIndex).Value
            ' The supplier is copied as the cell's formatted display value rather than its
            ' underlying value.
            DataGridView2.Item("RETURN_SUPPLIER", rowindex).Value = DataGridView1.Item("RECEIVED_SUPPLIER", xCell.RowIndex) _
                .FormattedValue

            DataGridView2.Item("RETURN_SUPPLIER_NAME", rowindex).Value = DataGridView1.Item("RECEIVED_SUPPLIER_NAME", xCell.RowIndex).Value

            DataGridView2.Item("RETURN_INVOICE_NUMBER", rowindex).Value = DataGridView1.Item("RECEIVED_CHALLAN_NUMBER", xCell.RowIndex).Value
            DataGridView2.Item("RETURN_UNIT_PRICE", rowindex).Value = DataGridView1.Item("RECEIVED_UnitSalePrice", xCell.RowIndex).Value

            ' Received amounts start at zero on every new line.
            DataGridView2.Item("ReceiveAmount", rowindex).Value = 0
            DataGridView2.Item("ReceiveAmountCash", rowindex).Value = 0

            DataGridView2.Item("RETURN_RECEIVED_QUANTITY", rowindex).Value = DataGridView1.Item("RECEIVED_QUANTITY", xCell.RowIndex).Value
            DataGridView2.Item("RETURN_VAT", rowindex).Value = DataGridView1.Item("RECEIVED_VAT", xCell.RowIndex).Value
            ' The cost amount comes from the net unit cost column, while RETURN_UNIT_PRICE above
            ' took the sale price.
            DataGridView2.Item("Return_CostAmount", rowindex).Value = DataGridView1.Item("RECEIVED_PRICE", xCell.RowIndex).Value
            DataGridView2.Item("Return_ExpireDate", rowindex).Value = DataGridView1.Item("RECEIVED_ExpireDate", xCell.RowIndex).Value
            ' Each new line returns one unit by default.
            DataGridView2.Item("RETURN_QUANTITY", rowindex).Value = 1

            ' Only the date part of the challan date picker is used, so the time of day is
            ' dropped.
            DataGridView2.Item("RETURN_RETURN_DATE", rowindex).Value = DateTimePickerChallanDate.Value.Date
            DataGridView2.Item("RETURN_RECEIVED_DATE", rowindex).Value = DataGridView1.Item("RECEIVED_DATE", xCell.RowIndex).Value
            DataGridView2.Item("Batch", rowindex).Value = DataGridView1.Item("BatchNo", xCell.RowIndex).Value

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

#Region "Save and Cancel Button"
    ''' <summary>
    ''' The save button text turns red while it has focus or the mouse is over it, and black when
    ''' either ends. Moving the mouse away therefore turns it black even if the button still has
    ''' focus.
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
#End Region

#Region "Receive Search"
    Private Sub ButtonSlide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reloads the saved returns list using the current filter controls.
    ''' </summary>
    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click
        displaydata()
    End Sub

    'Grid data search
    Private Sub DataGridViewMaterialReceive_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellClick
        ' A ColumnIndex of -1 is the row header, which has no column to search by. The caption
        ' reads its column from dgv, the grid reference set by the Click handler below, and col
        ' keeps the chosen column index.
        If e.ColumnIndex = -1 Then Exit Sub
        GroupBoxSearch.Text = "Search by - " & dgv.Columns(e.ColumnIndex).HeaderText()
        col = e.ColumnIndex

    End Sub


    Private Sub DataGridViewMaterialReceive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridViewMaterialReceive.Click
        ' dgv is pointed at this grid whenever the grid is clicked; the cell-click caption code
        ' reads its columns.
        dgv = DataGridViewMaterialReceive
    End Sub
    Private Sub DataGridViewMaterialReceive_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewMaterialReceive.RowHeaderMouseClick
        ' Clicking a row header loads that row's values into the fields deleteRecord uses, without
        ' deleting anything.
        ReadRecordToDelete(DataGridViewMaterialReceive.CurrentRow.Index)
    End Sub
    ' Reads the values deleteRecord matches the return on from the row at RowIndex.
    Private Sub ReadRecordToDelete(ByVal RowIndex As Integer)
        ' Columns are found by name and then by index, so the grid must have every named column or
        ' the lookup throws.
        With DataGridViewMaterialReceive
            ItemName = .Item(.Columns("ITEM_CODE").Index, RowIndex).Value
            price = .Item(.Columns("ITEM_PRICE").Index, RowIndex).Value
            ' The return date and entry time are kept as their stored values, not display text.
            ReceivedDate = .Item(.Columns("RETURN_DATE").Index, RowIndex).Value
            EntryOn = .Item(.Columns("ENTRY_ON").Index, RowIndex).Value
            qty = .Item(.Columns("QUANTITY").Index, RowIndex).Value
            ItemReceiveDate = .Item(.Columns("ReceiveDate").Index, RowIndex).Value
            ItemExpireDate = .Item(.Columns("ExpireDate").Index, RowIndex).Value
            ItemCostPrice = .Item(.Columns("CostPrice").Index, RowIndex).Value
            ItemBatch = .Item(.Columns("dgvBatch").Index, RowIndex).Value
        End With

    End Sub

    ''' <summary>
    ''' Runs after the row has left the grid. Its values were captured in UserDeletingRow while the
    ''' row still existed, and the flag is set there only after the user confirms.
    ''' </summary>
    Private Sub DataGridViewMaterialReceive_UserDeletedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridViewMaterialReceive.UserDeletedRow
        If bDeleteRecords = True Then
            deleteRecord()
        Else

            Exit Sub
        End If

    End Sub

    Private Sub DataGridViewMaterialReceive_UserDeletingRow(ByVal sender As Object, ByVal e As DataGridViewRowCancelEventArgs) Handles DataGridViewMaterialReceive.UserDeletingRow

        ' Answering No cancels the grid deletion, so the row stays and nothing is removed from the
        ' table.
        If MessageBox.Show("Are you sure to delete this record?", belnelor, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ReadRecordToDelete(e.Row.Index)
            bDeleteRecords = True
        Else
            bDeleteRecords = False
            e.Cancel = True
        End If
    End Sub
#End Region

#Region "Delete Stock Out By Product Code from Stock Out Product Party Return Table"
    ''' <summary>
    ''' Undoes one saved party return in a single batch. It deletes the return row, adds its
    ''' quantity back to the product's stock in hand, and passes the item, quantity, dates, cost and
    ''' batch to spInventoryStockRemain as a Receive with ReceiveType PR. Example: deleting a return
    ''' of quantity 3 raises PRODUCT_STOCK_IN_HAND by 3.
    ''' </summary>
    Private Sub deleteRecord()
        ' Every DELETE parameter comes from the form fields set in
        ' DataGridViewMaterialReceive_UserDeletingRow, so they describe the row being deleted.
        Dim cmd1 As OleDbCommand = New OleDbCommand(SqlText, Conn)
        Dim SqlStringDelete As String
        ' Every stored row equal in all five values is deleted; ENTRY_ON narrows the match to the
        ' entry time of the row read from the grid.
        SqlStringDelete = "DELETE FROM STOCK_OUT_PRODUCT_PARTY_RETURN WHERE [PRODUCT_CODE]=? AND RETURN_DATE = ? AND Quantity=? AND Price=? AND ENTRY_ON =?"
        SqlStringDelete = SqlStringDelete + "; update Product set PRODUCT_STOCK_IN_HAND=PRODUCT_STOCK_IN_HAND+? Where PRODUCT_CODE =?;"
        SqlStringDelete = SqlStringDelete + " Exec spInventoryStockRemain @TransactionType='Receive',@ItemCode=?,@qty=?,@ReceiveDate=?,@CostPrice=?,@ExpireDate=?,@Batch=?,@ReceiveType='PR', @EntryBy=?;"

        cmd1.CommandType = CommandType.Text
        cmd1.CommandText = SqlStringDelete
        ' OleDb binds ? placeholders by position, not by name, so these fourteen values must be
        ' added in exactly the order of the fourteen ? marks: five for the DELETE, two for the
        ' stock update and seven for the procedure.
        cmd1.Parameters.Clear()
        cmd1.Parameters.AddWithValue("@PRODUCT_CODE", ItemName)
        cmd1.Parameters.AddWithValue("@RETURN_DATE", ReceivedDate)
        cmd1.Parameters.AddWithValue("@Quantity", qty)
        cmd1.Parameters.AddWithValue("@Price", price)
        cmd1.Parameters.AddWithValue("@ENTRY_ON", EntryOn)
        ' qty and ItemName appear again because each ? needs its own parameter, even when the
        ' value repeats.
        cmd1.Parameters.AddWithValue("@StockQty", qty)
        cmd1.Parameters.AddWithValue("@StockProductCode", ItemName)
        cmd1.Parameters.AddWithValue("@ItemCode", ItemName)
        cmd1.Parameters.AddWithValue("@qty", qty)
        cmd1.Parameters.AddWithValue("@ReceiveDate", ItemReceiveDate)
        cmd1.Parameters.AddWithValue("@CostPrice", ItemCostPrice)
        cmd1.Parameters.AddWithValue("@ExpireDate", ItemExpireDate)
        cmd1.Parameters.AddWithValue("@Batch", ItemBatch)
        ' Only the first 10 characters of UserName are passed as EntryBy.
        cmd1.Parameters.AddWithValue("@EntryBy", Mid(UserName, 1, 10))

        Conn.Open()
        Dim iResult As Integer
        ' On failure the message is shown, Conn is closed and no success message follows; the grid
        ' row has already been removed by then.
        Try
            iResult = cmd1.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub

        End Try
        Conn.Close()
        MessageBox.Show("Record deleted.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
    End Sub
#End Region

#Region "Display Data"
    ''' <summary>
    ''' Reloads DataGridViewMaterialReceive from STOCK_OUT_PRODUCT_PARTY_RETURN. A non-empty challan
    ''' number in TextBoxInvNo takes precedence and is the only filter. Otherwise it returns rows
    ''' whose Entry_On falls between the two date-times, inclusive, narrowed to one supplier when
    ''' ComboBoxSupplierName has text.
    ''' </summary>
    Private Sub displaydata()
        Dim txtValue As Object = Me
        SingleQuoteReplace(txtValue)
        ' Each bound is the date picker's day joined with the time picker's long time, then
        ' converted back to Date, so day D with 08:30:00 in the time picker gives D at 08:30:00.
        ' The conversion follows the current culture's date format.
        Dim FromDate As Date = DTPFrom.Value.Date & " " & DateTimePickerTimeFrom.Value.ToLongTimeString
        Dim TillDate As Date = DTPTo.Value.Date & " " & DateTimePickerTimeTo.Value.ToLongTimeString

        SqlText = "SELECT [PRODUCT_CODE],[CHALLAN_NUMBER],[SUPPLIER],[RETURN_DATE],[QUANTITY],[PRICE],[ORDER_REF_NUMBER],[RETURN_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[ReceiveDate],[ExpireDate],[CostPrice],[BATCH] FROM [STOCK_OUT_PRODUCT_PARTY_RETURN] WHERE [Entry_On] between ? AND ?"
        If Trim(ComboBoxSupplierName.Text) <> "" Then
            SqlText = "SELECT [PRODUCT_CODE],[CHALLAN_NUMBER],[SUPPLIER],[RETURN_DATE],[QUANTITY],[PRICE],[ORDER_REF_NUMBER],[RETURN_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[ReceiveDate],[ExpireDate],[CostPrice],[BATCH] FROM [STOCK_OUT_PRODUCT_PARTY_RETURN] WHERE [Entry_On] between ? AND ? AND SUPPLIER=?"
        End If

        ' This assignment replaces either earlier query, so the date range and supplier are
        ' ignored when a challan number is given.
        If Trim(TextBoxInvNo.Text) <> "" Then
            SqlText = "SELECT [PRODUCT_CODE],[CHALLAN_NUMBER],[SUPPLIER],[RETURN_DATE],[QUANTITY],[PRICE],[ORDER_REF_NUMBER],[RETURN_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[ReceiveDate],[ExpireDate],[CostPrice],[BATCH] FROM [STOCK_OUT_PRODUCT_PARTY_RETURN] WHERE CHALLAN_NUMBER=?"

        End If

        Cursor = Cursors.WaitCursor
        Try
            Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
            ' Parameters are added in the same branches as the query text, so their number and
            ' order match its ? marks.
            If Trim(TextBoxInvNo.Text) <> "" Then
                cmd.Parameters.AddWithValue("@CHALLAN_NUMBER", TextBoxInvNo.Text)
            Else
                cmd.Parameters.AddWithValue("@FromDate", FromDate)
                cmd.Parameters.AddWithValue("@TillDate", TillDate)
                If Trim(ComboBoxSupplierName.Text) <> "" Then
                    cmd.Parameters.AddWithValue("@SUPPLIER", ComboBoxSupplierName.Text)
                End If
            End If
            da.SelectCommand = cmd
            ' Turning off constraint checks lets Fill load rows without raising constraint errors
            ' from the dataset's existing schema for this table.
            ds.EnforceConstraints = False
            If ds.Tables("MATERIAL_RECEIVE") IsNot Nothing Then
                ds.Tables("MATERIAL_RECEIVE").Clear()
            End If

            da.Fill(ds, "MATERIAL_RECEIVE")

        Catch err As OleDbException
            ' Only OleDbException is caught here; the cursor is restored before returning.
            Cursor = Cursors.Default
            MessageBox.Show(err.Message)
            Exit Sub
        End Try


        Try
            ' Grid column names differ from the table's: PRODUCT_CODE goes to ITEM_CODE, PRICE to
            ' ITEM_PRICE and BATCH to dgvBatch. ReadRecordToDelete reads these grid names back, so
            ' both lists must stay in step.
            DataGridViewMaterialReceive.Rows.Clear()

            Dim dt As DataTable
            dt = ds.Tables("MATERIAL_RECEIVE")
            Dim dgvrow As Integer = 0
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                DataGridViewMaterialReceive.Rows.Add()

                DataGridViewMaterialReceive.Item("ITEM_CODE", dgvrow).Value = dt.Rows(i).Item("PRODUCT_CODE")
                DataGridViewMaterialReceive.Item("CHALLAN_NUMBER", dgvrow).Value = dt.Rows(i).Item("CHALLAN_NUMBER")
                DataGridViewMaterialReceive.Item("SUPPLIER", dgvrow).Value = dt.Rows(i).Item("SUPPLIER")
                DataGridViewMaterialReceive.Item("RETURN_DATE", dgvrow).Value = dt.Rows(i).Item("RETURN_DATE")
                DataGridViewMaterialReceive.Item("QUANTITY", dgvrow).Value = dt.Rows(i).Item("QUANTITY")
                DataGridViewMaterialReceive.Item("ITEM_PRICE", dgvrow).Value = dt.Rows(i).Item("PRICE")
                DataGridViewMaterialReceive.Item("ORDER_REF_NUMBER", dgvrow).Value = dt.Rows(i).Item("ORDER_REF_NUMBER")
                DataGridViewMaterialReceive.Item("RETURN_BY", dgvrow).Value = dt.Rows(i).Item("RETURN_BY")
                DataGridViewMaterialReceive.Item("REMARKS", dgvrow).Value = dt.Rows(i).Item("REMARKS")
                DataGridViewMaterialReceive.Item("ENTRY_BY", dgvrow).Value = dt.Rows(i).Item("ENTRY_BY")
                DataGridViewMaterialReceive.Item("ENTRY_ON", dgvrow).Value = dt.Rows(i).Item("ENTRY_ON")
                DataGridViewMaterialReceive.Item("ReceiveDate", dgvrow).Value = dt.Rows(i).Item("ReceiveDate")
                DataGridViewMaterialReceive.Item("ExpireDate", dgvrow).Value = dt.Rows(i).Item("ExpireDate")
                DataGridViewMaterialReceive.Item("CostPrice", dgvrow).Value = dt.Rows(i).Item("CostPrice")
                DataGridViewMaterialReceive.Item("dgvBatch", dgvrow).Value = dt.Rows(i).Item("Batch")

                dgvrow = dgvrow + 1
            Next
            dt = Nothing

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The wait cursor is reset here after the copy, whether or not the copy raised an error.
        Cursor = Cursors.Default
    End Sub

#End Region


End Class
