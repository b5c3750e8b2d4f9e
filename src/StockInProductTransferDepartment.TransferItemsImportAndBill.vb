Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockInProductTransferDepartment
    Inherits System.Windows.Forms.Form

    ''' <summary>The receiving department's screen: its product list and the transfers sent to it.</summary>
    Private Sub StockInProductTransferDepartment_Load(sender As Object, e As EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized
        TextBoxReceivedBy.Text = UserName
        ' Caches the product list as RECEIVINGPRODUCT. ShowItems and the item-code scanner look up
        ' names, stock and prices in this cache, so it must be filled before either of them runs.
        da.SelectCommand = New OleDbCommand("select Product_Code, Product_Name, PRODUCT_STOCK_IN_HAND, PRODUCT_UNIT_COST, PRODUCT_SALES_PRICE, PRODUCT_VAT from product", Conn)
        If ds.Tables("RECEIVINGPRODUCT") IsNot Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
    End Sub

    Private Sub StockInProductTransferDepartment_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Setting frmshown before the click lets later department changes reload the list. The
        ' first list is shown as soon as the form appears.
        frmshown = 1
        ButtonShow.PerformClick()
    End Sub

    ''' <summary>The transfers sent to the department from the date to the date.</summary>
    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        ' OleDb binds these parameters by position, so the parameter names do not matter but the
        ' order must match the "?" markers.
        cmd = New OleDbCommand("SELECT CHALLAN_NUMBER, TRANSFER_FROM, TRANSFER_DATE, RequisitionNumber, REF_NUMBER, TRANSFER_BY, REMARKS, ENTRY_BY, Entry_On, TotalCostPrice, TotalPrice FROM STOCK_OUT_PRODUCT_TRANSFER_MASTER WHERE TRANSFER_TO = ? AND TRANSFER_DATE between ? AND ? ORDER BY TRANSFER_DATE", Conn)
        cmd.Parameters.AddWithValue("@TransferTo", ComboBoxDepartment.Text)
        cmd.Parameters.AddWithValue("@DateFrom", DTPFrom.Value.Date)
        ' The end date is pushed to the last second of its day, so transfers made during that day
        ' are included. For example, an end date of 5 June becomes 5 June 23:59:59.
        cmd.Parameters.AddWithValue("@DateTo", DTPTo.Value.Date.AddDays(1).AddSeconds(-1))
        da.SelectCommand = cmd
        Dim Received As New DataTable("MATERIAL_RECEIVE")
        da.Fill(Received)
        DataGridViewMaterialReceive.Rows.Clear()
        DataGridViewRequisition.Rows.Clear()
        For Each row As DataRow In Received.Rows
            Dim m As Integer = DataGridViewMaterialReceive.Rows.Add()
            ' Each grid column name is paired with its position k, and the value is read by column
            ' index. The 11 names must therefore follow the SELECT list in order: RECEIVE_DATE,
            ' for example, takes TRANSFER_DATE at index 2.
            For Each c In {"CHALLAN_NUMBER", "TRANSFER_FROM", "RECEIVE_DATE", "RequisitionNo", "REF_NUMBER", "RECEIVED_BY", "REMARKS", "ENTRY_BY", "ENTRY_ON", "CostPrice", "SalesPrice"}.Select(Function(n, k) New With {n, k})
                DataGridViewMaterialReceive(c.n, m).Value = row(c.k)
            Next
            Dim r As Integer = DataGridViewRequisition.Rows.Add()
            DataGridViewRequisition("RequisitionNumber", r).Value = row("RequisitionNumber")
            DataGridViewRequisition("TransferFrom", r).Value = row("TRANSFER_FROM")
            DataGridViewRequisition("TRANSFER_DATE", r).Value = row("TRANSFER_DATE")
            DataGridViewRequisition("Transfer_By", r).Value = row("TRANSFER_BY")
            ' The row's Tag keeps the challan number, which the click and double-click handlers
            ' pass to LoadTransferItems.
            DataGridViewRequisition.Rows(r).Tag = row("CHALLAN_NUMBER")
        Next
    End Sub

    Private Sub ComboBoxDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDepartment.SelectedIndexChanged
        ' Changing the department empties the item grid and the challan number. The transfer list
        ' is reloaded only after the form has been shown, so combo changes during loading run no
        ' query.
        DataGridView1.Rows.Clear()
        TextBoxChallanNo.Text = ""
        If frmshown = 1 Then ButtonShow.PerformClick()
    End Sub

    ''' <summary>The items of transfer challan ChallanNo, as sent.</summary>
    Private Sub LoadTransferItems(ByVal ChallanNo As String)
        ' Joins the transfer header to its lines by challan number, so each line also carries the
        ' header's source, reference and requisition number.
        cmd = New OleDbCommand("select m.TRANSFER_FROM, m.REF_NUMBER, m.RequisitionNumber, t.PRODUCT_CODE, t.QUANTITY, t.PRICE, t.VAT, t.BATCH, t.ExpireDate, t.UNIT_COST from STOCK_OUT_PRODUCT_TRANSFER_MASTER m inner join STOCK_OUT_PRODUCT_TRANSFER t on m.CHALLAN_NUMBER=t.CHALLAN_NUMBER where m.CHALLAN_NUMBER=?", Conn)
        cmd.Parameters.AddWithValue("@ChallanNumber", ChallanNo)
        Dim items As New DataTable
        da.SelectCommand = cmd
        da.Fill(items)
        TextBoxChallanNo.Text = ChallanNo
        ShowItems(items)
    End Sub

    ''' <summary>
    ''' Puts the lines of a transfer (its rows: PRODUCT_CODE, QUANTITY, PRICE, VAT, BATCH, ExpireDate and
    ''' UNIT_COST when known) into the grid with the stock and prices of each item, and totals them.
    ''' </summary>
    Private Sub ShowItems(ByVal items As DataTable)
        ' Both callers go through here: the items of a challan from the database, and the rows of
        ' an imported data file.
        DataGridView1.Rows.Clear()
        Dim TotalCost As Double = 0, TotalSale As Double = 0
        For Each item As DataRow In items.Rows
            ' Appending "" turns DBNull into an empty string. Val on such a value then gives 0
            ' instead of failing.
            Dim code As String = item("PRODUCT_CODE") & ""
            ' Single quotes in the code are doubled so the DataTable filter stays a valid string
            ' literal.
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Code='" & code.Replace("'", "''") & "'")
            Dim j As Integer = DataGridView1.Rows.Add()
            DataGridView1("SN", j).Value = j + 1
            DataGridView1("ProductCode", j).Value = code
            DataGridView1("Batch", j).Value = item("BATCH") & ""
            DataGridView1("ExpireDate", j).Value = item("ExpireDate")
            DataGridView1("Qty", j).Value = Val(item("QUANTITY") & "")
            DataGridView1("UnitSalePrice", j).Value = Val(item("PRICE") & "")
            DataGridView1("UnitVAT", j).Value = Val(item("VAT") & "")
            ' Name, stock and unit cost come from the cached product list. When the code is not in
            ' the list, those cells stay empty and the unit cost counts as 0.
            If foundRows.Length > 0 Then
                DataGridView1("dgvProductName", j).Value = foundRows(0)("Product_Name")
                DataGridView1("Stock", j).Value = foundRows(0)("PRODUCT_STOCK_IN_HAND")
                DataGridView1("UnitPrice", j).Value = foundRows(0)("PRODUCT_UNIT_COST")
            End If
            ' A unit cost carried by the transfer itself replaces the product list's cost. For
            ' example, 4 items at a transfer cost of 12.5 give a total cost of 50.
            If items.Columns.Contains("UNIT_COST") AndAlso Not IsDBNull(item("UNIT_COST")) Then DataGridView1("UnitPrice", j).Value = item("UNIT_COST")
            DataGridView1("TotalCostPrice", j).Value = Val(DataGridView1("Qty", j).Value & "") * Val(DataGridView1("UnitPrice", j).Value & "")
            DataGridView1("TotalSalePrice", j).Value = Val(DataGridView1("Qty", j).Value & "") * Val(DataGridView1("UnitSalePrice", j).Value & "")
            TotalCost += Val(DataGridView1("TotalCostPrice", j).Value & "")
            TotalSale += Val(DataGridView1("TotalSalePrice", j).Value & "")
        Next
        ' The reference and requisition numbers are taken from the first row. The requisition
        ' number is only read when the table has that column.
        If items.Rows.Count > 0 Then
            TextBoxREF_NUMBER.Text = items.Rows(0)("REF_NUMBER") & ""
            If items.Columns.Contains("RequisitionNumber") Then TextBoxRequisitionNo.Text = items.Rows(0)("RequisitionNumber") & ""
        End If
        TextBoxTotalCostPrice.Text = TotalCost
        TextBoxTotalSalesPrice.Text = TotalSale
    End Sub

    Private Sub DataGridViewRequisition_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewRequisition.RowHeaderMouseDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Both handlers load the challan stored in the clicked row's Tag. Header clicks, with a
        ' row index below 0, are ignored.
        LoadTransferItems(DataGridViewRequisition.Rows(e.RowIndex).Tag & "")
    End Sub

    Private Sub DataGridViewRequisition_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewRequisition.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        LoadTransferItems(DataGridViewRequisition.Rows(e.RowIndex).Tag & "")
    End Sub

    ''' <summary>The data file the sending store made (Create Data File) gives the lines received.</summary>
    Private Sub ButtonImportData_Click(sender As Object, e As EventArgs) Handles ButtonImportData.Click
        Using dialog As New OpenFileDialog With {.Filter = "Data File (*.xml)|*.xml", .FileName = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DataFile.xml"}
            If dialog.ShowDialog() = DialogResult.OK Then ImportDataFile(dialog.FileName)
        End Using
    End Sub

    Private Sub ImportDataFile(ByVal FileName As String)
        Try
            Dim items As New DataTable
            ' ReadXml fills the table from the file. A file that cannot be read this way, or that
            ' lacks a column read below, ends in the Catch with its message.
            items.ReadXml(FileName)
            If items.Rows.Count > 0 Then
                ' A file meant for another department is refused while a department is selected.
                ' With no department selected, the file's department is taken over.
                If items.Rows(0)("TRANSFER_TO") & "" <> ComboBoxDepartment.Text AndAlso ComboBoxDepartment.Text <> "" Then
                    MessageBox.Show("This data file is for " & items.Rows(0)("TRANSFER_TO") & ".", belnelor)
                    Exit Sub
                End If
                ComboBoxDepartment.Text = items.Rows(0)("TRANSFER_TO") & ""
            End If
            ShowItems(items)
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>The transfer challan, as the sending store prints it.</summary>
    Private Sub ButtonPrintBill_Click(sender As Object, e As EventArgs) Handles ButtonPrintBill.Click
        ' A challan number is required, whether it was loaded from the list or typed in.
        If TextBoxChallanNo.Text = "" Then
            MessageBox.Show("Provide Challan No.", belnelor)
            TextBoxChallanNo.Focus()
            Exit Sub
        End If
        Try
            ' The challan number is the procedure's only bound parameter. The other arguments are
            ' fixed in the command text.
            cmd = New OleDbCommand("exec spInventoryReport1 '2018-02-17 18:54:38.733','2022-02-19 18:54:38.733','InventoryTransferDeparment','','',?", Conn)
            cmd.Parameters.AddWithValue("@ChallanNo", TextBoxChallanNo.Text)
            da.SelectCommand = cmd
            ' The shared Report table is cleared before filling, so an earlier report's rows are
            ' not mixed in.
            If ds.Tables("Report") IsNot Nothing Then ds.Tables("Report").Clear()
            da.Fill(ds, "Report")
            Dim ObjRpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The report layout is loaded from the Reports folder under ResourcePath. It receives
            ' the user name and the pad-print choice as parameters.
            ObjRpt.Load(ResourcePath + "\Reports\CrystalReportInventoryTransferDepartment.rpt")
            ObjRpt.SetDataSource(ds.Tables("Report"))
            ObjRpt.SetParameterValue("UserName", UserName)
            ObjRpt.SetParameterValue("PadPrint", CheckBoxPadPrint.Checked)
            Dim frmRpt As New Report
            frmRpt.CrystalReportViewer1.ReportSource = ObjRpt
            frmRpt.WindowState = FormWindowState.Maximized
            ' The viewer opens as a child of the same MDI parent as this form.
            frmRpt.MdiParent = Me.MdiParent
            frmRpt.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonStock_Click(sender As Object, e As EventArgs) Handles ButtonStock.Click
        ShowItemStock(TextBoxItemCode.Text)
    End Sub

    Private Sub LabelRemoveItem_Click(sender As Object, e As EventArgs) Handles LabelRemoveItem.Click
        ' A grid holding only one row is left unchanged. Otherwise the current row is removed,
        ' unless it is the new-entry row.
        If DataGridView1.Rows.Count = 1 Then Exit Sub
        If Not IsNothing(DataGridView1.CurrentRow) AndAlso Not DataGridView1.CurrentRow.IsNewRow Then DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
    End Sub

    ''' <summary>A code scanned on receipt goes to its line, so each item is checked against what was sent.</summary>
    Private Sub TextBoxItemCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemCode.TextChanged
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' The first line whose product code equals the trimmed text gets the Qty cell as
            ' current cell. No line changes when nothing matches.
            If Not row.IsNewRow AndAlso row.Cells("ProductCode").Value & "" = TextBoxItemCode.Text.Trim Then DataGridView1.CurrentCell = row.Cells("Qty") : Exit For
        Next
    End Sub

    ''' <summary>An item scanned with Enter counts one more of it, or adds its line, as the sale screen's item code does.</summary>
    Private Sub TextBoxItemCode_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCode.KeyUp
        If e.KeyCode <> Keys.Enter OrElse TextBoxItemCode.Text.Trim = "" Then Exit Sub
        Dim code As String = TextBoxItemCode.Text.Trim
        ' An existing line for the code is reused, so repeated scans raise its quantity instead of
        ' adding duplicate lines.
        Dim line As DataGridViewRow = DataGridView1.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) Not r.IsNewRow AndAlso r.Cells("ProductCode").Value & "" = code)
        If line Is Nothing Then
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Code='" & code.Replace("'", "''") & "'")
            ' A code missing from the cached product list adds nothing and leaves the text box as
            ' it is.
            If foundRows.Length = 0 Then
                MessageBox.Show("Item did not found.", belnelor)
                Exit Sub
            End If
            line = DataGridView1.Rows(DataGridView1.Rows.Add())
            line.Cells("SN").Value = line.Index + 1
            line.Cells("ProductCode").Value = code
            line.Cells("dgvProductName").Value = foundRows(0)("Product_Name")
            line.Cells("Stock").Value = foundRows(0)("PRODUCT_STOCK_IN_HAND")
            line.Cells("UnitPrice").Value = foundRows(0)("PRODUCT_UNIT_COST")
            line.Cells("UnitSalePrice").Value = foundRows(0)("PRODUCT_SALES_PRICE")
        End If
        ' Each Enter adds one to the line's quantity, so a new line starts at 1. Scanning the same
        ' code three times gives Qty 3 and a total cost of 3 × unit cost.
        line.Cells("Qty").Value = Val(line.Cells("Qty").Value & "") + 1
        line.Cells("TotalCostPrice").Value = Val(line.Cells("Qty").Value & "") * Val(line.Cells("UnitPrice").Value & "")
        line.Cells("TotalSalePrice").Value = Val(line.Cells("Qty").Value & "") * Val(line.Cells("UnitSalePrice").Value & "")
        ' The totals are summed again over all rows, including lines loaded from a challan or
        ' file.
        TextBoxTotalCostPrice.Text = DataGridView1.Rows.Cast(Of DataGridViewRow).Sum(Function(r) Val(r.Cells("TotalCostPrice").Value & ""))
        TextBoxTotalSalesPrice.Text = DataGridView1.Rows.Cast(Of DataGridViewRow).Sum(Function(r) Val(r.Cells("TotalSalePrice").Value & ""))
        ' Clearing the code readies the box for the next scan.
        TextBoxItemCode.Text = ""
    End Sub
End Class
