Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockOutProductTransferDepartment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The challan number is checked first, then the file name; a missing value shows a message,
    ''' moves focus to its box and stops before anything is queried or written.
    ''' </summary>
    Private Sub ButtonCreateDataFile_Click(sender As Object, e As EventArgs) Handles ButtonCreateDataFile.Click
        If TextBoxChallanNo.Text = "" Then
            MessageBox.Show("Provide Challan No.", belnelor)
            TextBoxChallanNo.Focus()
            Exit Sub
        End If
        If TextBoxFile.Text = "" Then
            MessageBox.Show("Provide File Name.", belnelor)
            TextBoxFile.Focus()
            Exit Sub
        End If
        Try
            ' CreateDataFile catches OleDbException itself, so only other exceptions, such as
            ' WriteXml failing on the file path, reach the catch below.
            CreateDataFile(TextBoxChallanNo.Text, TextBoxFile.Text)
            MessageBox.Show("Successful")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub ButtonSendEmail_Click(sender As Object, e As EventArgs) Handles ButtonSendEmail.Click
        ' The file named in TextBoxFile is mailed using the SMTP settings read from
        ' EmailCommunication.
        Send_File_Transfer_EMail()
    End Sub

    Private Sub ButtonStock_Click(sender As Object, e As EventArgs) Handles ButtonStock.Click
        ' The item code is passed as typed, without trimming.
        ShowItemStock(TextBoxItemCode.Text)
    End Sub

    ''' <summary>In requisition mode the lines come only from the requisition, as on the branch transfer.</summary>
    Private Sub CheckBoxRequisitionNo_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxRequisitionNo.CheckedChanged
        ' Clearing the box raises TextBoxRequisitionNo_TextChanged, which returns at once on empty
        ' text, so no requisition is loaded here.
        TextBoxRequisitionNo.Text = ""
        TextBoxRequisitionNo.Enabled = CheckBoxRequisitionNo.Checked
        TextBoxItemCode.Enabled = Not CheckBoxRequisitionNo.Checked
        LabelRemoveItem.Enabled = Not CheckBoxRequisitionNo.Checked
        DataGridView1.AllowUserToAddRows = Not CheckBoxRequisitionNo.Checked
        DataGridView1.AllowUserToDeleteRows = Not CheckBoxRequisitionNo.Checked
        ' Both grids are emptied so lines entered by hand and lines loaded from a requisition
        ' never mix.
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
    End Sub

    ''' <summary>A new department starts a new transfer: its requisition and lines are cleared.</summary>
    Private Sub ComboBoxDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDepartment.SelectedIndexChanged
        ' This raises TextBoxRequisitionNo_TextChanged, which exits on empty text.
        TextBoxRequisitionNo.Text = ""
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
    End Sub

    ''' <summary>Another store to transfer from: the lines are cleared and the stock list read again.</summary>
    Private Sub ComboBoxTransferFrom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTransferFrom.SelectedIndexChanged
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        ' RECEIVINGPRODUCT is reloaded, and the code search and setProduct filter that table.
        FillProductList()
    End Sub

    ''' <summary>The remaining lots of the line's item are listed, with the quantities already issued from each.</summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick, DataGridView1.CellContentClick
        ' Rows without a ProductCode, such as the empty new row, are skipped. Both CellClick and
        ' CellContentClick are handled, so a click on cell content can run the query twice.
        If e.RowIndex < 0 OrElse DataGridView1("ProductCode", e.RowIndex).Value & "" = "" Then Exit Sub
        Try
            ' The dates are fixed in the text, and the single ? takes the product code by
            ' position. The result must supply every column read below.
            cmd = New OleDbCommand("Exec spInventoryStock '1/1/2000','1/1/2020',?,'','CurrentItemStock'", Conn)
            cmd.Parameters.AddWithValue("@ProductCode", DataGridView1("ProductCode", e.RowIndex).Value)
            da.SelectCommand = cmd
            If ds.Tables("LoadRecords") IsNot Nothing Then ds.Tables("LoadRecords").Clear()
            da.Fill(ds, "LoadRecords")
            DataGridView2.Rows.Clear()
            ' The three lists are parallel: position j of Batch, BatchQuantity and
            ' BatchReceiveDate describes one issued lot, as written by
            ' DataGridView2_CellValueChanged. An empty cell splits into one empty element.
            Dim Batches() As String = (DataGridView1("Batch", e.RowIndex).Value & "").Split(","c)
            Dim Quantities() As String = (DataGridView1("BatchQuantity", e.RowIndex).Value & "").Split(","c)
            Dim Dates() As String = (DataGridView1("BatchReceiveDate", e.RowIndex).Value & "").Split(","c)
            For Each lot As DataRow In ds.Tables("LoadRecords").Rows
                Dim i As Integer = DataGridView2.Rows.Add()
                ' Grid column names are "dgv" plus the field name, except TOTAL and PRICE. For
                ' example, QTY goes to dgvQTY and TOTAL goes to dgvTotal.
                For Each c In {"ID", "ITEM", "BATCH", "QTY", "TOTAL", "PRICE", "EXPIRE_DATE"}
                    DataGridView2("dgv" & If(c = "TOTAL", "Total", If(c = "PRICE", "Price", c)), i).Value = lot(c)
                Next
                ' The date is kept as short-date text, the same form the BatchReceiveDate list
                ' stores, so the match below compares text.
                DataGridView2("dgvRECEIVE_DATE", i).Value = CDate(lot("RECEIVE_DATE")).ToShortDateString
                DataGridView2("dgvSupplier", i).Value = lot("Supplier")
                DataGridView2("dgvInvoiceNo", i).Value = lot("CHALLAN_NUMBER")
                DataGridView2("dgvGRN", i).Value = lot("GRN")
                DataGridView2("dgvRequisition", i).Value = DataGridView1("Requisition", e.RowIndex).Value
                ' The loop stops at the shortest list. For example, Batch "A,B" with BatchQuantity
                ' "2" checks only j = 0.
                For j As Integer = 0 To Math.Min(Batches.Length, Math.Min(Quantities.Length, Dates.Length)) - 1
                    ' A lot gets back its issued quantity only when both batch and date text
                    ' match. Setting the cell raises DataGridView2_CellValueChanged, which
                    ' rewrites the current line's lists, but the arrays were split before the
                    ' loop, so matching is unaffected.
                    If Quantities(j) <> "" AndAlso DataGridView2("dgvBATCH", i).Value & "" = Batches(j) AndAlso DataGridView2("dgvRECEIVE_DATE", i).Value & "" = Dates(j) Then DataGridView2("dgvIssueQuantity", i).Value = Quantities(j)
                Next
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The quantities issued from the lots (DataGridView2) become the line's batch, batch quantity
    ''' and receive date lists, which the save takes out lot by lot, and its quantity.
    ''' </summary>
    Private Sub DataGridView2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellValueChanged
        ' Only edits to dgvIssueQuantity count, and without a current line there is nowhere to
        ' write the result.
        If e.RowIndex < 0 OrElse DataGridView2.Columns(e.ColumnIndex).Name <> "dgvIssueQuantity" OrElse DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Val turns blank or text into 0, so blank, zero and negative lots drop out. For example,
        ' quantities 3, blank and 2 on batches A, B and C give Batch "A,C", BatchQuantity "3,2"
        ' and Qty 5.
        Dim lots = DataGridView2.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso Val(r.Cells("dgvIssueQuantity").Value & "") > 0).ToList()
        With DataGridView1.CurrentRow
            .Cells("Batch").Value = String.Join(",", lots.Select(Function(r) r.Cells("dgvBATCH").Value & ""))
            ' Quantities pass through Val, so "03" is stored as "3".
            .Cells("BatchQuantity").Value = String.Join(",", lots.Select(Function(r) Val(r.Cells("dgvIssueQuantity").Value & "").ToString()))
            .Cells("BatchReceiveDate").Value = String.Join(",", lots.Select(Function(r) r.Cells("dgvRECEIVE_DATE").Value & ""))
            ' Setting Qty raises DataGridView1_CellValueChanged, which recomputes the line totals
            ' once frmshown is 1.
            .Cells("Qty").Value = lots.Sum(Function(r) Val(r.Cells("dgvIssueQuantity").Value & ""))
        End With
    End Sub

    ''' <summary>The transfer picked in the list is the one the challan print and data file use.</summary>
    Private Sub DataGridViewMaterialReceive_CellClick(sender As Object, e As EventArgs) Handles DataGridViewMaterialReceive.CellClick, DataGridViewMaterialReceive.CellContentClick, DataGridViewMaterialReceive.RowHeaderMouseDoubleClick
        ' CurrentRow is read instead of the event arguments because the three handled events pass
        ' different argument types.
        If DataGridViewMaterialReceive.CurrentRow Is Nothing Then Exit Sub
        TextBoxChallanNo.Text = DataGridViewMaterialReceive.CurrentRow.Cells("CHALLAN_NUMBER").Value & ""
    End Sub

    Private Sub DataGridViewRequisition_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewRequisition.RowHeaderMouseDoubleClick
        If CheckBoxRequisitionNo.Checked = True Then
            ' Setting the department can raise ComboBoxDepartment_SelectedIndexChanged, which
            ' clears the requisition number and the grids. The number is therefore set afterwards,
            ' and its TextChanged then loads the lines.
            ComboBoxDepartment.Text = DataGridViewRequisition("RequisitionFrom", e.RowIndex).Value
            TextBoxRequisitionNo.Text = DataGridViewRequisition("RequisitionNumber", e.RowIndex).Value
        Else
            MessageBox.Show("Please tick the requisition number check box.")
        End If
    End Sub

    Private Sub LabelFile_Click(sender As Object, e As EventArgs) Handles LabelFile.Click
        Using dialog As New SaveFileDialog With {.Filter = "Data File (*.xml)|*.xml", .FileName = TextBoxFile.Text}
            If dialog.ShowDialog() = DialogResult.OK Then TextBoxFile.Text = dialog.FileName
        End Using
    End Sub

    Private Sub LabelRemoveItem_Click(sender As Object, e As EventArgs) Handles LabelRemoveItem.Click
        ' When adding rows is allowed, a count of 1 is only the placeholder new row.
        If DataGridView1.Rows.Count = 1 Then Exit Sub
        ' The placeholder new row cannot be removed. Removing a row raises RowsRemoved, which
        ' recalculates the totals.
        If Not IsNothing(DataGridView1.CurrentRow) AndAlso Not DataGridView1.CurrentRow.IsNewRow Then DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
    End Sub

    Private Sub TextBoxFile_TextChanged(sender As Object, e As EventArgs) Handles TextBoxFile.TextChanged
        ' The name is trimmed here, so a name of only spaces keeps the file buttons disabled.
        ButtonCreateDataFile.Enabled = TextBoxFile.Text.Trim <> ""
        ButtonSendEmail.Enabled = TextBoxFile.Text.Trim <> ""
        CheckBoxAutoSend.Enabled = TextBoxFile.Text.Trim <> ""
    End Sub

    Private Sub TextBoxItemCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCode.KeyUp
        If e.KeyCode <> Keys.Enter OrElse TextBoxItemCode.Text.Trim = "" Then Exit Sub
        ' Setting ProductCodeSearch raises DataGridView1_CellValueChanged, which fills ProductCode
        ' from RECEIVINGPRODUCT when the code exists and frmshown is 1.
        Dim row As Integer = DataGridView1.Rows.Add()
        DataGridView1("ProductCodeSearch", row).Value = TextBoxItemCode.Text.Trim
        ' An empty ProductCode means the lookup found nothing, so the added row is removed again.
        If DataGridView1("ProductCode", row).Value & "" = "" Then
            DataGridView1.Rows.RemoveAt(row)
            MessageBox.Show("Item did not found.", belnelor)
        End If
        TextBoxItemCode.Text = ""
    End Sub

    ''' <summary>
    ''' The approved requisition of the department is loaded: one line per item with its ordered
    ''' quantity, stock and prices, costed from its oldest remaining lots, as on the branch transfer.
    ''' </summary>
    Private Sub TextBoxRequisitionNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRequisitionNo.TextChanged
        ' Department and mode changes clear this box, and they end here without a query.
        If TextBoxRequisitionNo.Text = "" Then Exit Sub
        If ComboBoxDepartment.Text = "" Then
            MessageBox.Show("Select Transfer To", belnelor)
            ' Clearing the box re-enters this handler, which exits at once on empty text.
            TextBoxRequisitionNo.Text = ""
            ComboBoxDepartment.Focus()
            Exit Sub
        End If
        Try
            ' Only requisitions whose IsTransfered is null are loaded. The parameters bind by
            ' position: the number first, then the department.
            cmd = New OleDbCommand("select d.InventoryCode, d.OrderQuantity, p.PRODUCT_NAME, p.PRODUCT_UNIT_COST, p.PRODUCT_SALES_PRICE, p.PRODUCT_VAT, p.PRODUCT_STOCK_IN_HAND from InventoryRequisitionMasterDepartment r inner join InventoryRequisitionDetailsDepartment d on r.RequisitionNumber=d.RequisitionNumber and r.RequisitionFrom=d.RequisitionFrom inner join Product p on d.InventoryCode=p.Product_Code Where r.RequisitionNumber=? and r.RequisitionFrom=? and IsTransfered is null", Conn)
            cmd.Parameters.AddWithValue("@RequisitionNumber", TextBoxRequisitionNo.Text)
            cmd.Parameters.AddWithValue("@RequisitionFrom", ComboBoxDepartment.Text)
            da.SelectCommand = cmd
            If ds.Tables("LoadRequisition") IsNot Nothing Then ds.Tables("LoadRequisition").Clear()
            da.Fill(ds, "LoadRequisition")
            DataGridView1.Rows.Clear()
            DataGridView2.Rows.Clear()
            For Each item As DataRow In ds.Tables("LoadRequisition").Rows
                Dim j As Integer = DataGridView1.Rows.Add()
                DataGridView1("SN", j).Value = j + 1
                DataGridView1("ProductCode", j).Value = item("InventoryCode")
                DataGridView1("dgvProductName", j).Value = item("PRODUCT_NAME")
                DataGridView1("Requisition", j).Value = item("OrderQuantity")
                DataGridView1("Qty", j).Value = item("OrderQuantity")
                DataGridView1("UnitSalePrice", j).Value = item("PRODUCT_SALES_PRICE")
                DataGridView1("UnitVAT", j).Value = item("PRODUCT_VAT")
                DataGridView1("Stock", j).Value = item("PRODUCT_STOCK_IN_HAND")
                ' getAutoBatch gives one more than this year's receipts of the item.
                DataGridView1("Batch", j).Value = getAutoBatch(item("InventoryCode"))
                ' The price is averaged over the oldest remaining lot rows, ordered by receive
                ' date and then expiry, taking as many rows as the ordered quantity rounded up.
                ' For example, an order of 2.5 takes 3 rows, and prices 10, 12 and 14 average to
                ' 12. ExpireDate is the earliest among those rows.
                cmd = New OleDbCommand("select cast(sum(Price) as float)/count(*) as Price, Min([ExpireDate]) as [ExpireDate] from (select top (?) Price, [ExpireDate] from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code=? order by RECEIVE_DATE,[ExpireDate]) t", Conn)
                ' The row count is the ordered quantity rounded up; Val turns a blank quantity
                ' into 0.
                cmd.Parameters.AddWithValue("@top", CLng(Math.Ceiling(Val(item("OrderQuantity") & ""))))
                cmd.Parameters.AddWithValue("@ProductCode", item("InventoryCode"))
                ' A new table is used for each item so one item's lots never mix with the next
                ' item's; only da is shared.
                Dim lots As New DataTable
                da.SelectCommand = cmd
                da.Fill(lots)
                ' When no row or a null Price comes back, the product's unit cost is used instead.
                DataGridView1("UnitPrice", j).Value = If(lots.Rows.Count > 0 AndAlso Not IsDBNull(lots.Rows(0)("Price")), lots.Rows(0)("Price"), item("PRODUCT_UNIT_COST"))
                If lots.Rows.Count > 0 AndAlso Not IsDBNull(lots.Rows(0)("ExpireDate")) Then DataGridView1("ExpireDate", j).Value = lots.Rows(0)("ExpireDate")
                ' The totals are written directly, for example 4 × 12 = 48 for the cost.
                DataGridView1("TotalCostPrice", j).Value = Val(item("OrderQuantity") & "") * Val(DataGridView1("UnitPrice", j).Value & "")
                DataGridView1("TotalSalePrice", j).Value = Val(item("OrderQuantity") & "") * Val(item("PRODUCT_SALES_PRICE") & "")
            Next
            ' recalculateAmount sums every line's totals into the cost and sales boxes once all
            ' lines are loaded.
            recalculateAmount()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
