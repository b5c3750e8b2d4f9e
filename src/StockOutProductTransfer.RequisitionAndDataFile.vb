' Lists stock transfer challans, builds transfer lines from a requisition that has not been
' transferred yet, shows each product's batch stock and exports a challan to an XML data file.
' Every query goes through the form's shared command, adapter `da` and DataSet `ds`. Each query
' reuses a named table that is cleared before it is refilled, so rows don't pile up. Picking a
' Transfer To branch or toggling the requisition checkbox empties the requisition box and both
' line grids. Entering or double-clicking a requisition number then runs LoadRequisition, and
' clicking a line fills DataGridView2 with that product's stock rows.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockOutProductTransfer
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills DataGridViewMaterialReceive with transfer master rows whose TRANSFER_DATE falls
    ''' between the two pickers, with the whole last day included.
    ''' </summary>
    Private Sub DisplayData()
        SingleQuoteReplace(Me)
        Dim DateFrom As Date = DTPFrom.Value.Date
        ' Joining the date with a time string and converting back to Date moves the end to the
        ' last second of the chosen day. A To date of day D becomes D 23:59:59, so BETWEEN also
        ' catches transfers made later on day D.
        Dim DateTo As Date = DTPTo.Value.Date & " " & "23:59:59.000"

        SqlText = "SELECT [CHALLAN_NUMBER],[TRANSFER_TO],[TRANSFER_DATE],[RequisitionNumber],[REF_NUMBER],[TRANSFER_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[TotalPrice],[TotalCostPrice] FROM [dbo].[STOCK_OUT_PRODUCT_TRANSFER_MASTER] WHERE [TRANSFER_DATE] between '" & DateFrom & "' AND '" & DateTo & "'"
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
            da.SelectCommand = cmd

            ds.EnforceConstraints = False
            ' The table is missing on the first call and after CreateDataFile empties ds.Tables,
            ' so it is cleared only when it exists.
            If ds.Tables("MATERIAL_RECEIVE") IsNot Nothing Then
                ds.Tables("MATERIAL_RECEIVE").Clear()
            End If
            da.Fill(ds, "MATERIAL_RECEIVE")

        Catch ex As OleDbException
            ' On a database error the grid keeps its previous rows and the cursor is restored
            ' before leaving.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Try
            '--- Datagrid View -------------------
            DataGridViewMaterialReceive.Rows.Clear()
            With ds.Tables("MATERIAL_RECEIVE")
                ' The grid was just cleared, so each Rows.Add appends at index i, and i always
                ' equals Row.
                Dim i As Integer = 0
                For Row = 0 To .Rows.Count - 1
                    DataGridViewMaterialReceive.Rows.Add()
                    DataGridViewMaterialReceive("CHALLAN_NUMBER", i).Value = .Rows(Row).Item("CHALLAN_NUMBER")
                    DataGridViewMaterialReceive("TRANSFER_TO", i).Value = .Rows(Row).Item("TRANSFER_TO")
                    DataGridViewMaterialReceive("TRANSFER_DATE", i).Value = .Rows(Row).Item("TRANSFER_DATE")
                    DataGridViewMaterialReceive("REF_NUMBER", i).Value = .Rows(Row).Item("REF_NUMBER")
                    DataGridViewMaterialReceive("TRANSFER_BY", i).Value = .Rows(Row).Item("TRANSFER_BY")
                    DataGridViewMaterialReceive("REMARKS", i).Value = .Rows(Row).Item("REMARKS")
                    DataGridViewMaterialReceive("ENTRY_BY", i).Value = .Rows(Row).Item("ENTRY_BY")
                    DataGridViewMaterialReceive("ENTRY_ON", i).Value = .Rows(Row).Item("ENTRY_ON")
                    ' Grid column names differ from query columns here: SalesPrice takes
                    ' TotalPrice, RequisitionNo takes RequisitionNumber, and CostPrice takes
                    ' TotalCostPrice.
                    DataGridViewMaterialReceive("SalesPrice", i).Value = .Rows(Row).Item("TotalPrice")
                    DataGridViewMaterialReceive("RequisitionNo", i).Value = .Rows(Row).Item("RequisitionNumber")
                    DataGridViewMaterialReceive("CostPrice", i).Value = .Rows(Row).Item("TotalCostPrice")
                    i = i + 1
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub TextBoxRequisitionNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxRequisitionNo.TextChanged

        ' A Transfer To branch is required because the requisition is looked up with that branch
        ' as its RequisitionFrom.
        If ComboBoxTransferTo.Text = "" Then
            MessageBox.Show("Select Transfer To", belnelor)

            TextBoxRequisitionNo.Text = ""
            ComboBoxTransferTo.Focus()
            Exit Sub
        End If
        ' This runs on every text change, so each keystroke queries the requisition again.
        LoadRequisition(TextBoxRequisitionNo.Text, ComboBoxTransferTo.Text, ComboBoxTransferFrom.Text)

    End Sub

    ''' <summary>
    ''' Loads the lines of one requisition and prices them. Only rows whose IsTransfered is null are
    ''' matched, so a requisition that was already transferred returns nothing.
    ''' </summary>
    Private Sub LoadRequisition(ByVal Req As String, ByVal TransferTo As String, ByVal TransferFrom As String)
        Try
            Dim BranchCode As String = ""
            Dim TotlCostPrice As Double = 0.0

            SqlText = "select * from InventoryRequisitionMasterDepartment r inner join InventoryRequisitionDetailsDepartment d on r.RequisitionNumber=d.RequisitionNumber and r.RequisitionFrom=d.RequisitionFrom inner join Product p on d.InventoryCode=p.Product_Code Where r.RequisitionNumber=? and r.RequisitionFrom=? and IsTransfered is null"

            cmd = New OleDbCommand(SqlText, Conn)
            ' OleDb binds ? placeholders by position, so the order of AddWithValue calls matters
            ' and the parameter names do not.
            cmd.Parameters.AddWithValue("@RequisitionNumber", Req)
            cmd.Parameters.AddWithValue("@RequisitionFrom", TransferTo)
            da.SelectCommand = cmd

            If ds.Tables("LoadRequisition") IsNot Nothing Then
                ds.Tables("LoadRequisition").Clear()
            End If
            da.Fill(ds, "LoadRequisition")
            DataGridView1.Rows.Clear()
            DataGridView2.Rows.Clear()
            ' If nothing matches, both grids stay empty and the total cost box keeps its old
            ' value.
            If ds.Tables("LoadRequisition").Rows.Count > 0 Then

                With ds.Tables("LoadRequisition")

                    TextBoxRequisitionNo.Text = .Rows(0)("RequisitionNumber")
                    ComboBoxTransferTo.Text = .Rows(0)("RequisitionFrom")

                    Dim j As Integer = 0

                    For i = 0 To ds.Tables("LoadRequisition").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1("SN", j).Value = j + 1
                        DataGridView1("ProductCode", j).Value = .Rows(i)("InventoryCode")
                        DataGridView1("dgvProductName", j).Value = .Rows(i)("PRODUCT_NAME")
                        DataGridView1("Requisition", j).Value = .Rows(i)("OrderQuantity")
                        ' Qty starts at the requested OrderQuantity, while the Requisition column
                        ' keeps the original request for comparison.
                        DataGridView1("Qty", j).Value = .Rows(i)("OrderQuantity")
                        ' The product's unit cost is a fallback that the oldest-stock average
                        ' below replaces when remaining stock exists.
                        DataGridView1("UnitPrice", j).Value = .Rows(i)("PRODUCT_UNIT_COST")
                        DataGridView1("UnitSalePrice", j).Value = .Rows(i)("PRODUCT_SALES_PRICE")
                        DataGridView1("UnitVAT", j).Value = .Rows(i)("PRODUCT_VAT")
                        DataGridView1("Stock", j).Value = .Rows(i)("PRODUCT_STOCK_IN_HAND")

                        DataGridView1("Batch", j).Value = getAutoBatch(.Rows(i)("InventoryCode"))

                        ' Prices the line from the oldest stock: it takes the top N rows of
                        ' remaining stock by receive date, then expiry, where N is the quantity
                        ' rounded up, and divides their summed Price by the number of rows taken.
                        ' For example, a quantity of 2.5 gives N = 3, and rows priced 10, 10 and
                        ' 12 give 32 / 3 = 10.67; with only rows 10 and 12 left, 22 / 2 = 11.
                        SqlText = "select getdate() as CurrentDate, " & _
                                "cast(cast(sum(Price) as float)/" & _
                                "cast(count(*) as float) as float) as Price," & _
                                "Min(Receive_Date) as Receive_Date, " & _
                                "Min([ExpireDate]) as [ExpireDate] from " & _
                                "(select top " & Math.Ceiling(Val(DataGridView1("Qty", j).Value)) & " Price, Receive_Date, [ExpireDate] from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code=? order by RECEIVE_DATE,[ExpireDate])t"

                        cmd = New OleDbCommand(SqlText, Conn)
                        cmd.Parameters.AddWithValue("@ProductCode", DataGridView1("ProductCode", j).Value)
                        da.SelectCommand = cmd
                        If ds.Tables("SalesRemainItem") IsNot Nothing Then
                            ds.Tables("SalesRemainItem").Clear()
                        End If
                        da.Fill(ds, "SalesRemainItem")

                        If ds.Tables("SalesRemainItem").Rows.Count > 0 Then
                            ' When the product has no remaining stock rows, the aggregate row
                            ' carries a null Price, so the fallback unit cost stays and ExpireDate
                            ' is left blank.
                            If Not IsDBNull(ds.Tables("SalesRemainItem").Rows(0)("Price")) Then
                                DataGridView1("UnitPrice", j).Value = ds.Tables("SalesRemainItem").Rows(0)("Price")
                                DataGridView1("ExpireDate", j).Value = ds.Tables("SalesRemainItem").Rows(0)("ExpireDate")
                            End If
                        End If

                        ' Line cost is OrderQuantity times the unit price chosen above. For
                        ' example, 2.5 × 10.67 = 26.675. Val turns non-numeric text into 0.
                        DataGridView1("TotalCostPrice", j).Value = Val(.Rows(i)("OrderQuantity")) * Val(DataGridView1("UnitPrice", j).Value)
                        TotlCostPrice = TotlCostPrice + Val(DataGridView1("TotalCostPrice", j).Value)
                        j = j + 1
                    Next
                    ' Only the cost total is set here; the sales total box is left as it was.
                    TextBoxTotalCostPrice.Text = TotlCostPrice
                End With
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub DataGridViewRequisition_RowHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewRequisition.RowHeaderMouseDoubleClick
        If CheckBoxRequisitionNo.Checked = True Then
            ' The branch is set before the number so that any clearing done by the branch change
            ' can't wipe the number. Setting the number then triggers the requisition load.
            ComboBoxTransferTo.Text = DataGridViewRequisition("RequisitionFrom", e.RowIndex).Value
            TextBoxRequisitionNo.Text = DataGridViewRequisition("RequisitionNumber", e.RowIndex).Value
        Else
            MessageBox.Show("Please tick the requisition number check box.")
        End If
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' A RowIndex of -1 is the column header row. The frmshown flag must equal 1, so clicks
            ' are handled only when that flag is set.
            If Not e.RowIndex = -1 And frmshown = 1 Then

                ' In VB, Nothing compared with "" is True, so blank cells and the new-row
                ' placeholder leave here too.
                If DataGridView1("ProductCode", e.RowIndex).Value = "" Then Exit Sub
                DataGridView2.Rows.Clear()
                SqlText = "Exec spInventoryStock '1/1/2000','1/1/2020',?,'','CurrentItemStock'"

                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@ProductCode", DataGridView1("ProductCode", e.RowIndex).Value)
                da.SelectCommand = cmd
                If ds.Tables("LoadRecords") IsNot Nothing Then
                    ds.Tables("LoadRecords").Clear()
                End If
                da.Fill(ds, "LoadRecords")

                If ds.Tables("LoadRecords").Rows.Count = 0 Then Exit Sub

                ' These three cells are parallel comma-separated lists, where position j in each
                ' describes the same batch. With Batch "A,B", BatchQuantity "3,2" and receive
                ' dates "d1,d2", the stock row with batch B and date d2 gets issue quantity 2.
                Dim BatchList As String = DataGridView1("Batch", e.RowIndex).Value
                Dim BatchQuantity As String = DataGridView1("BatchQuantity", e.RowIndex).Value
                Dim BatchReceiveDate As String = DataGridView1("BatchReceiveDate", e.RowIndex).Value

                For i = 0 To ds.Tables("LoadRecords").Rows.Count - 1

                    DataGridView2.Rows.Add()
                    DataGridView2("dgvITEM", i).Value = ds.Tables("LoadRecords").Rows(i)("ITEM")
                    DataGridView2("dgvBATCH", i).Value = ds.Tables("LoadRecords").Rows(i)("BATCH")
                    DataGridView2("dgvQTY", i).Value = ds.Tables("LoadRecords").Rows(i)("QTY")
                    DataGridView2("dgvTotal", i).Value = ds.Tables("LoadRecords").Rows(i)("TOTAL")
                    DataGridView2("dgvPrice", i).Value = ds.Tables("LoadRecords").Rows(i)("PRICE")
                    DataGridView2("dgvEXPIRE_DATE", i).Value = ds.Tables("LoadRecords").Rows(i)("EXPIRE_DATE")
                    ' The receive date is stored as short-date text so it can be compared as a
                    ' string with the BatchReceiveDate entries. Those entries must use the same
                    ' format to match.
                    DataGridView2("dgvRECEIVE_DATE", i).Value = CDate(ds.Tables("LoadRecords").Rows(i)("RECEIVE_DATE")).ToShortDateString
                    DataGridView2("dgvID", i).Value = ds.Tables("LoadRecords").Rows(i)("ID")
                    If Not IsNothing(BatchList) Then
                        ' Issue quantities are restored only when the line holds batch
                        ' quantities; an automatic batch alone has none.
                        If BatchQuantity <> "" Then
                            For j = 0 To BatchList.Split(",").Length - 1
                                ' Both batch and receive date must match, because the same batch
                                ' number can appear on several receipts.
                                If DataGridView2("dgvBATCH", i).Value = BatchList.Split(",")(j) And DataGridView2("dgvRECEIVE_DATE", i).Value = BatchReceiveDate.Split(",")(j) Then
                                    DataGridView2("dgvIssueQuantity", i).Value = BatchQuantity.Split(",")(j)
                                End If
                            Next
                        End If
                    End If

                    DataGridView2("dgvSupplier", i).Value = ds.Tables("LoadRecords").Rows(i)("Supplier")
                    DataGridView2("dgvInvoiceNo", i).Value = ds.Tables("LoadRecords").Rows(i)("CHALLAN_NUMBER")
                    DataGridView2("dgvGRN", i).Value = ds.Tables("LoadRecords").Rows(i)("GRN")
                    ' Every stock row repeats the selected line's requested quantity.
                    DataGridView2("dgvRequisition", i).Value = DataGridView1("Requisition", e.RowIndex).Value
                Next

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ComboBoxTransferTo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTransferTo.SelectedIndexChanged
        ' The requisition number and lines belong to the previous branch, so they are discarded.
        TextBoxRequisitionNo.Text = ""

        ' The branch email is looked up by title, with single quotes doubled so the title can sit
        ' inside the SQL literal.
        TextBoxEmailTo.Text = GetSingleData("Branches", "BRANCH_EMAIL", "select Top 1 BRANCH_EMAIL from Branches Where BRANCH_TITLE ='" & ComboBoxTransferTo.Text.Replace("'", "''") & "'")

        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
    End Sub

    Private Sub CheckBoxRequisitionNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRequisitionNo.CheckedChanged
        TextBoxRequisitionNo.Text = ""

        ' A checked box means requisition mode: only the requisition number can be entered, and
        ' the line grid is closed to manual adding, deleting and item-code entry. An unchecked box
        ' reverses all of this.
        TextBoxRequisitionNo.Enabled = CheckBoxRequisitionNo.Checked
        TextBoxItemCode.Enabled = Not CheckBoxRequisitionNo.Checked
        LabelRemoveItem.Enabled = Not CheckBoxRequisitionNo.Checked

        DataGridView1.AllowUserToAddRows = Not CheckBoxRequisitionNo.Checked
        DataGridView1.AllowUserToDeleteRows = Not CheckBoxRequisitionNo.Checked

        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Recomputes both total boxes by summing the TotalCostPrice and TotalSalePrice cells of every
    ''' grid row.
    ''' </summary>
    Private Sub recalculateAmount()
        Try
            Dim MainAmountSales As Double = 0
            Dim MainAmountCost As Double = 0

            Dim i As Integer
            With DataGridView1
                Try
                    For i = 0 To .Rows.Count - 1
                        MainAmountCost += Val(.Item("TotalCostPrice", i).Value())
                        MainAmountSales += Val(.Item("TotalSalePrice", i).Value())

                    Next
                    TextBoxTotalCostPrice.Text = MainAmountCost
                    TextBoxTotalSalesPrice.Text = MainAmountSales


                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub


    Private Sub ButtonCreateDataFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCreateDataFile.Click
        ' The challan number and file name are both required before export.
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
            CreateDataFile(TextBoxChallanNo.Text, TextBoxFile.Text)
            MessageBox.Show("Successful")
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
    ''' <summary>
    ''' Writes every detail line of one challan, joined to its master row, to an XML file. The
    ''' schema is included so the file can be read back with its column types.
    ''' </summary>
    Private Sub CreateDataFile(ByVal ChallanNo As String, ByVal FileName As String)
        SqlText = "select TRANSFER_TO, TRANSFER_DATE, TRANSFER_FROM, REF_NUMBER, PRODUCT_Code, Quantity, Price, VAT, BATCH, [ExpireDate] from STOCK_OUT_PRODUCT_TRANSFER_MASTER m inner join STOCK_OUT_PRODUCT_TRANSFER t on m.CHALLAN_NUMBER=t.CHALLAN_NUMBER where m.CHALLAN_NUMBER=?"

        Try
            Dim cmd As OleDbCommand = New OleDbCommand(SqlText, Conn)
            cmd.Parameters.AddWithValue("@ChallanNumber", ChallanNo)
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' Emptying the whole table collection removes every table the other methods filled.
            ' They recreate their tables with Fill and check for existence before clearing.
            ds.Tables.Clear()
            da.Fill(ds, "Report")
            ds.Tables("Report").WriteXml(FileName, XmlWriteMode.WriteSchema)

        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub DataGridViewMaterialReceive_RowHeaderMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridViewMaterialReceive.RowHeaderMouseDoubleClick
        ' Double-clicking a challan row puts its number into the export box for
        ' ButtonCreateDataFile.
        TextBoxChallanNo.Text = DataGridViewMaterialReceive("CHALLAN_NUMBER", e.RowIndex).Value
    End Sub

    Private Sub LabelRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelRemoveItem.Click
        ' A count of 1 means only the new-row placeholder remains.
        If DataGridView1.Rows.Count = 1 Then Exit Sub
        ' The placeholder row can't be removed, so it is skipped along with a missing current row.
        If Not IsNothing(DataGridView1.CurrentRow) AndAlso Not DataGridView1.CurrentRow.IsNewRow Then
            DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
        End If
    End Sub

    Private Sub DataGridViewMaterialReceive_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewMaterialReceive.CellContentClick

    End Sub
End Class
