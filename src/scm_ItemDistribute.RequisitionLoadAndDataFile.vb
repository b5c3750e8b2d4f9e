' Runs the item distribution form's requisition and data-file work. Approved requisitions that are
' not yet transferred are listed in one grid; picking one fills DataGridView1 with its lines, the
' stock of the chosen source warehouse and a suggested batch. Product names in DataGridView1 are
' edited through a combo box laid over the cell, and setProduct copies that product's details back
' into the row. Past distributions are listed by date range, and one challan can be exported to an
' XML data file. Queries share the command, adapter, dataset and SqlText held on
' RegisterMicrosoftVisualStudio, so each method repoints the adapter and clears its named table
' before filling.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO
Imports ClassLibraryMicrosoftVisualStudio


Partial Public Class scm_ItemDistribute
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the product picked in ComboBoxProductName into row DatagridProductNameRow, which
    ''' DataGridView1_EditingControlShowing records when it opens the combo. If another row already
    ''' has that product name, the method leaves at once: the row is not filled and the combo stays
    ''' visible.
    ''' </summary>
    Private Sub setProduct()
        Try

            For I = 0 To DataGridView1.Rows.Count - 1
                If I <> DatagridProductNameRow And DataGridView1.Item("dgvProductName", I).Value = ComboBoxProductName.Text Then
                    Exit Sub
                End If
            Next

            ' Apostrophes are doubled because the name sits inside a quoted DataTable.Select
            ' filter literal. If no product matches, the row keeps its old values, but the combo
            ' is still hidden below.
            foundRows = RegisterMicrosoftVisualStudio.ds.Tables("RECEIVINGPRODUCT").Select("Product_Name='" & ComboBoxProductName.Text.Replace("'", "''") & "'")
            If foundRows.Length > 0 Then
                DataGridView1.Item("ProductCode", DatagridProductNameRow).Value = foundRows(0).Item("Product_Code")
                DataGridView1.Item("ItemThickness", DatagridProductNameRow).Value = foundRows(0).Item("ItemThickness")
                DataGridView1.Item("ItemCategory", DatagridProductNameRow).Value = foundRows(0).Item("ItemCategory")
                DataGridView1.Item("ItemGrade", DatagridProductNameRow).Value = foundRows(0).Item("ItemGrade")
                DataGridView1.Item("dgvProductName", DatagridProductNameRow).Value = ComboBoxProductName.Text
                DataGridView1.Item("Stock", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_STOCK_IN_HAND")
                DataGridView1.Item("ItemStockInHandWeight", DatagridProductNameRow).Value = foundRows(0).Item("ItemStockInHandWeight")
                DataGridView1.Item("ItemStockInHandSize", DatagridProductNameRow).Value = foundRows(0).Item("ItemStockInHandSize")
                DataGridView1.Item("UnitPrice", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_UNIT_COST")
                ' The default VAT percentage is taken only when CheckBoxIncludeDefaultVAT is
                ' ticked; otherwise the row gets 0.
                DataGridView1.Item("UnitVATP", DatagridProductNameRow).Value = IIf(CheckBoxIncludeDefaultVAT.Checked, foundRows(0).Item("PRODUCT_VAT"), 0)
                DataGridView1.Item("UnitSalePrice", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_SALES_PRICE")

            End If
            ComboBoxProductName.Visible = False
            ' Marks the current cell as changed so the grid treats the values written above as an
            ' edit in progress.
            DataGridView1.NotifyCurrentCellDirty(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Any editing control hides the combo first, so it shows only while a product-name cell is
    ''' being edited.
    ''' </summary>
    Private Sub DataGridView1_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        Try
            ComboBoxProductName.Visible = False
            If DataGridView1.CurrentCellAddress.X = DataGridView1.Columns("dgvProductName").Index Then
                ComboBoxProductName.Text = e.Control.Text
                ' Parent is set before Location because Location is measured in the parent's
                ' coordinates. The grid's own location plus the cell rectangle, which is relative
                ' to the grid, gives the cell's position in that same parent.
                ComboBoxProductName.Parent = DataGridView1.Parent
                ComboBoxProductName.Location = DataGridView1.Location + DataGridView1.GetCellDisplayRectangle(DataGridView1.Columns("dgvProductName").Index, DataGridView1.CurrentCell.RowIndex, False).Location
                ComboBoxProductName.Visible = True
                ' Stored for setProduct, which writes into this row and skips it when checking for
                ' duplicate names.
                DatagridProductNameRow = DataGridView1.CurrentRow.Index

                ComboBoxProductName.BringToFront()
                ComboBoxProductName.Focus()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub ButtonRefreshRequisition_Click(sender As Object, e As EventArgs) Handles ButtonRefreshRequisition.Click
        LoadRequisitionList()
    End Sub
    ''' <summary>
    ''' Lists requisitions whose status is Approved and whose IsTransfered is still null, so rows
    ''' already transferred drop out.
    ''' </summary>
    Private Sub LoadRequisitionList()
        Try
            RegisterMicrosoftVisualStudio.SqlText = "select * from scm_ItemRequisitionDepartmentMaster where IsTransfered is null and RequisitionStatus ='Approved'"
            RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
            ' Fill adds to a table that already exists, so the cached table is emptied first;
            ' otherwise each refresh would add to the old rows.
            If Not RegisterMicrosoftVisualStudio.ds.Tables("RequisitionList") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("RequisitionList").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "RequisitionList")
            DataGridViewRequisition.Rows.Clear()

            If RegisterMicrosoftVisualStudio.ds.Tables("RequisitionList").Rows.Count > 0 Then
                With RegisterMicrosoftVisualStudio.ds.Tables("RequisitionList")
                    For I = 0 To .Rows.Count - 1
                        DataGridViewRequisition.Rows.Add()
                        DataGridViewRequisition.Item("RequisitionNumber", I).Value = .Rows(I).Item("RequisitionNumber")
                        DataGridViewRequisition.Item("RequisitionFrom", I).Value = .Rows(I).Item("RequisitionFrom")
                        DataGridViewRequisition.Item("RequisitionDate", I).Value = .Rows(I).Item("RequisitionDate")
                        DataGridViewRequisition.Item("RequisitionPreparedBy", I).Value = .Rows(I).Item("RequisitionPreparedBy")
                    Next
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub

    Private Sub ButtonShow_Click(sender As Object, e As EventArgs) Handles ButtonShow.Click
        DisplayData()
    End Sub
    ''' <summary>
    ''' Lists distribution masters whose TRANSFER_DATE falls between the two pickers, taking the
    ''' start of the From day through the last second of the To day.
    ''' </summary>
    Private Sub DisplayData()

        Dim FromDate As Date
        Dim ToDate As Date
        RegisterMicrosoftVisualStudio.SingleQuoteReplace(Me)
        FromDate = DTPFrom.Value.Date
        ToDate = DTPTo.Value.Date + " 23:59:59.000"
        RegisterMicrosoftVisualStudio.SqlText = "SELECT [CHALLAN_NUMBER],[TRANSFER_TO],[TRANSFER_DATE],[RequisitionNumber],[REF_NUMBER],[TRANSFER_BY],[REMARKS],[ENTRY_BY],[ENTRY_ON],[TotalPrice] FROM [dbo].[scm_ItemDistributeMaster] WHERE [TRANSFER_DATE] between '" & FromDate & "' AND '" & ToDate & "'"
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            RegisterMicrosoftVisualStudio.da.SelectCommand = cmd
            ' Constraints are turned off so loading into the shared dataset does not fail on
            ' constraint checks.
            RegisterMicrosoftVisualStudio.ds.EnforceConstraints = False
            If Not RegisterMicrosoftVisualStudio.ds.Tables("MATERIAL_RECEIVE") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("MATERIAL_RECEIVE").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "MATERIAL_RECEIVE")
        Catch ex As OleDbException
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Try
            DataGridViewMaterialReceive.Rows.Clear()
            With RegisterMicrosoftVisualStudio.ds.Tables("MATERIAL_RECEIVE")
                Dim K As Integer = 0
                For I = 0 To .Rows.Count - 1
                    DataGridViewMaterialReceive.Rows.Add()
                    DataGridViewMaterialReceive.Item("CHALLAN_NUMBER", K).Value = .Rows(I).Item("CHALLAN_NUMBER")
                    DataGridViewMaterialReceive.Item("TRANSFER_TO", K).Value = .Rows(I).Item("TRANSFER_TO")
                    DataGridViewMaterialReceive.Item("TRANSFER_DATE", K).Value = .Rows(I).Item("TRANSFER_DATE")
                    DataGridViewMaterialReceive.Item("REF_NUMBER", K).Value = .Rows(I).Item("REF_NUMBER")
                    DataGridViewMaterialReceive.Item("TRANSFER_BY", K).Value = .Rows(I).Item("TRANSFER_BY")
                    DataGridViewMaterialReceive.Item("REMARKS", K).Value = .Rows(I).Item("REMARKS")
                    DataGridViewMaterialReceive.Item("ENTRY_BY", K).Value = .Rows(I).Item("ENTRY_BY")
                    DataGridViewMaterialReceive.Item("ENTRY_ON", K).Value = .Rows(I).Item("ENTRY_ON")
                    DataGridViewMaterialReceive.Item("CostPrice", K).Value = .Rows(I).Item("TotalPrice")
                    DataGridViewMaterialReceive.Item("RequisitionNo", K).Value = .Rows(I).Item("RequisitionNumber")
                    K = K + 1
                Next
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A requisition number is only used once a Transfer To department is chosen. Clearing the text
    ''' raises this event again with empty text, which returns at the first check, so the warning is
    ''' not shown twice.
    ''' </summary>
    Private Sub TextBoxRequisitionNo_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRequisitionNo.TextChanged

        If ComboBoxTransferTo.Text = "" Then
            If TextBoxRequisitionNo.Text = "" Then Exit Sub
            MessageBox.Show("Select Transfer To", RegisterMicrosoftVisualStudio.belnelor)
            TextBoxRequisitionNo.Text = ""
            ComboBoxTransferTo.Focus()
        Else
            LoadRequisition(TextBoxRequisitionNo.Text, ComboBoxTransferTo.Text, ComboBoxTransferFrom.Text)
        End If

    End Sub
    ''' <summary>
    ''' Loads one requisition's lines into DataGridView1. The stock columns come from the source
    ''' warehouse: Warehouse 2 and Warehouse 3 have their own columns, and any other text uses the
    ''' default ones. Each stock figure is the beginning amount plus the amount in hand. The
    ''' warehouse is read from ComboBoxTransferFrom directly.
    ''' </summary>
    Private Sub LoadRequisition(Req As String, TransferTo As String, TransferFrom As String)
        Try
            Dim InventoryCode As String = ""
            Dim TotalCostPriceSum As Double

            RegisterMicrosoftVisualStudio.SqlText = "select r.*, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, " & _
                "ItemCode,ItemThickness,ItemCategory,ItemGrade, ItemName, ItemNameDisplay, ItemDescription, ItemBeginingStock+ItemStockInHand as ItemStockInHand, ItemUnitCost, ItemSalesPrice, " & _
                "ItemUnitVatP, ItemSupplier, ItemBeginingWeight+ItemStockInHandWeight as ItemStockInHandWeight, ItemBeginingSize+ItemStockInHandSize as ItemStockInHandSize from scm_ItemRequisitionDepartmentMaster r inner join scm_ItemRequisitionDepartmentDetails d on " & _
                "r.RequisitionNumber=d.RequisitionNumber and r.RequisitionFrom=d.RequisitionFrom " & _
                "inner join scm_Items p on d.InventoryCode=p.ItemCode " & _
                "Where r.RequisitionNumber=? and r.RequisitionFrom=? and IsTransfered is null"
            ' These blocks are identical to the default query except for the warehouse-specific
            ' stock, weight and size columns. Their aliases stay the same, so the grid-filling
            ' code below does not change.
            If ComboBoxTransferFrom.Text = "Warehouse 2" Then
                RegisterMicrosoftVisualStudio.SqlText = "select r.*, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, " & _
                "ItemCode,ItemThickness,ItemCategory,ItemGrade, ItemName, ItemNameDisplay, ItemDescription, ItemBeginingStockWarehouse2+ItemStockInHandWarehouse2 as ItemStockInHand, ItemUnitCost, ItemSalesPrice, " & _
                "ItemUnitVatP, ItemSupplier, ItemBeginingWeightWarehouse2+ItemStockInHandWeightWarehouse2 as ItemStockInHandWeight, ItemBeginingSizeWarehouse2+ItemStockInHandSizeWarehouse2 as ItemStockInHandSize from scm_ItemRequisitionDepartmentMaster r inner join scm_ItemRequisitionDepartmentDetails d on " & _
                "r.RequisitionNumber=d.RequisitionNumber and r.RequisitionFrom=d.RequisitionFrom " & _
                "inner join scm_Items p on d.InventoryCode=p.ItemCode " & _
                "Where r.RequisitionNumber=? and r.RequisitionFrom=? and IsTransfered is null"

            End If
            If ComboBoxTransferFrom.Text = "Warehouse 3" Then
                RegisterMicrosoftVisualStudio.SqlText = "select r.*, d.InventoryCode, d.OrderQuantity, d.OrderWeight, d.OrderSize, " & _
                                "ItemCode,ItemThickness,ItemCategory,ItemGrade, ItemName, ItemNameDisplay, ItemDescription, ItemBeginingStockWarehouse3+ItemStockInHandWarehouse3 as ItemStockInHand, ItemUnitCost, ItemSalesPrice, " & _
                                "ItemUnitVatP, ItemSupplier, ItemBeginingWeightWarehouse3+ItemStockInHandWeightWarehouse3 as ItemStockInHandWeight, ItemBeginingSizeWarehouse3+ItemStockInHandSizeWarehouse3 as ItemStockInHandSize from scm_ItemRequisitionDepartmentMaster r inner join scm_ItemRequisitionDepartmentDetails d on " & _
                                "r.RequisitionNumber=d.RequisitionNumber and r.RequisitionFrom=d.RequisitionFrom " & _
                "inner join scm_Items p on d.InventoryCode=p.ItemCode " & _
                "Where r.RequisitionNumber=? and r.RequisitionFrom=? and IsTransfered is null"
            End If

            RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            ' OleDb binds ? placeholders by position, not by name. Req fills RequisitionNumber and
            ' TransferTo fills RequisitionFrom, so the order of these two lines must match the
            ' query.
            RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@Req", Req)
            RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("@TransferTo", TransferTo)
            RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
            If Not RegisterMicrosoftVisualStudio.ds.Tables("LoadRequisition") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("LoadRequisition").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "LoadRequisition")
            DataGridView1.Rows.Clear()
            DataGridView2.Rows.Clear()
            If RegisterMicrosoftVisualStudio.ds.Tables("LoadRequisition").Rows.Count > 0 Then
                With RegisterMicrosoftVisualStudio.ds.Tables("LoadRequisition")
                    ' Header fields come from the first row, since every row carries the same
                    ' master columns through r.*. Writing back the same requisition number does
                    ' not change the text, so TextChanged does not load again.
                    TextBoxRequisitionNo.Text = .Rows(0).Item("RequisitionNumber")
                    ComboBoxTransferTo.Text = .Rows(0).Item("RequisitionFrom")
                    TextBoxProductionNumber.Text = .Rows(0).Item("ProductionNo")
                    TextBoxSalesOrderNo.Text = .Rows(0).Item("SalesOrderNo")
                    Dim K As Integer = 0
                    For I = 0 To RegisterMicrosoftVisualStudio.ds.Tables("LoadRequisition").Rows.Count - 1
                        DataGridView1.Rows.Add()
                        DataGridView1.Item("SN", K).Value = K + 1
                        DataGridView1.Item("ProductCode", K).Value = .Rows(I).Item("InventoryCode")
                        DataGridView1.Item("ItemThickness", K).Value = .Rows(I).Item("ItemThickness")
                        DataGridView1.Item("ItemCategory", K).Value = .Rows(I).Item("ItemCategory")
                        DataGridView1.Item("ItemGrade", K).Value = .Rows(I).Item("ItemGrade")
                        DataGridView1.Item("dgvProductName", K).Value = .Rows(I).Item("ItemName")
                        DataGridView1.Item("Requisition", K).Value = .Rows(I).Item("OrderQuantity")
                        DataGridView1.Item("UnitPrice", K).Value = .Rows(I).Item("ItemUnitCost")
                        DataGridView1.Item("UnitSalePrice", K).Value = .Rows(I).Item("ItemSalesPrice")
                        DataGridView1.Item("UnitVAT", K).Value = .Rows(I).Item("ItemUnitVatP")
                        DataGridView1.Item("Stock", K).Value = .Rows(I).Item("ItemStockInHand")
                        DataGridView1.Item("ItemStockInHandWeight", K).Value = .Rows(I).Item("ItemStockInHandWeight")
                        DataGridView1.Item("ItemStockInHandSize", K).Value = .Rows(I).Item("ItemStockInHandSize")
                        ' Suggests a batch for each line from this year's receipts of that item.
                        ' The batch quantity, weight and size below are left blank for the user to
                        ' fill in.
                        DataGridView1.Item("Batch", K).Value = getAutoBatch(.Rows(I).Item("InventoryCode"))
                        DataGridView1.Item("BatchQuantity", K).Value = ""
                        DataGridView1.Item("BatchWeight", K).Value = ""
                        DataGridView1.Item("BatchSize", K).Value = ""

                        ' Line cost is the ordered quantity times the unit cost, with Val turning
                        ' non-numeric values into 0. For example, 5 ordered at 12.5 gives 62.5,
                        ' and TotalCostPriceSum adds each line's figure to give the total shown
                        ' below.
                        DataGridView1.Item("TotalCostPrice", K).Value = Val(.Rows(I).Item("OrderQuantity")) * Val(DataGridView1.Item("UnitPrice", K).Value)
                        TotalCostPriceSum += Val(DataGridView1.Item("TotalCostPrice", K).Value)

                        K = K + 1
                    Next
                    TextBoxTotalCostPrice.Text = TotalCostPriceSum
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try
    End Sub


    Private Sub DataGridViewRequisition_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewRequisition.CellContentClick

    End Sub

    ''' <summary>
    ''' Transfer To is set before the requisition number. Its change handler may clear the number
    ''' and the grids, and the number's own handler needs Transfer To to be filled in before it
    ''' calls LoadRequisition.
    ''' </summary>
    Private Sub DataGridViewRequisition_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridViewRequisition.RowHeaderMouseDoubleClick
        If CheckBoxRequisitionNo.Checked = True Then
            ComboBoxTransferTo.Text = DataGridViewRequisition.Item("RequisitionFrom", e.RowIndex).Value
            TextBoxRequisitionNo.Text = DataGridViewRequisition.Item("RequisitionNumber", e.RowIndex).Value
        Else
            MessageBox.Show("Please tick the requisition number check box.")
        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' The label gets the department name from the database function for the chosen code. Lines
    ''' loaded for the previous department are then discarded. If a number was present, clearing it
    ''' raises TextChanged, which with Transfer To now set calls LoadRequisition with an empty
    ''' number.
    ''' </summary>
    Private Sub ComboBoxTransferTo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTransferTo.SelectedIndexChanged
        LabelTransferTo.Text = ""
        LabelTransferTo.Text = RegisterMicrosoftVisualStudio.GetSingleData("DefaultSettingSCM", "DepartmentName", "select dbo.fn_scm_GetDepartment('" & ComboBoxTransferTo.Text.Replace("'", "''") & "') as DepartmentName")
        TextBoxRequisitionNo.Text = ""
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()

    End Sub


    ''' <summary>
    ''' Switches between requisition mode and manual mode. When ticked, lines come only from a
    ''' requisition, so typing item codes, removing items and adding or deleting grid rows are all
    ''' turned off. Either way the number and both grids are reset.
    ''' </summary>
    Private Sub CheckBoxRequisitionNo_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxRequisitionNo.CheckedChanged
        TextBoxRequisitionNo.Text = ""
        TextBoxRequisitionNo.Enabled = CheckBoxRequisitionNo.Checked
        TextBoxItemCode.Enabled = Not CheckBoxRequisitionNo.Checked
        LabelRemoveItem.Enabled = Not CheckBoxRequisitionNo.Checked
        DataGridView1.AllowUserToAddRows = Not CheckBoxRequisitionNo.Checked
        DataGridView1.AllowUserToDeleteRows = Not CheckBoxRequisitionNo.Checked
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
    End Sub


    ''' <summary>
    ''' Sums TotalCostPrice over every row of DataGridView1, with Val counting blank or non-numeric
    ''' cells as 0, and shows the total in TextBoxTotalCostPrice.
    ''' </summary>
    Private Sub recalculateAmount()
        Try
            Dim TotalIssuedOther As Double = 0
            With DataGridView1
                Dim I As Integer
                Try
                    For I = 0 To .Rows.Count - 1
                        TotalIssuedOther += Val(.Item("TotalCostPrice", I).Value)
                    Next
                    TextBoxTotalCostPrice.Text = TotalIssuedOther
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try


    End Sub


    ''' <summary>
    ''' Both the challan number and the file name must be given. "Successful" is shown only when
    ''' CreateDataFile returns without an exception.
    ''' </summary>
    Private Sub ButtonCreateDataFile_Click(sender As Object, e As EventArgs) Handles ButtonCreateDataFile.Click
        If TextBoxChallanNo.Text = "" Then
            MessageBox.Show("Provide Challan No.", RegisterMicrosoftVisualStudio.belnelor)
            TextBoxChallanNo.Focus()
            Exit Sub
        End If
        If TextBoxFile.Text = "" Then
            MessageBox.Show("Provide File Name.", RegisterMicrosoftVisualStudio.belnelor)
            TextBoxFile.Focus()
            Exit Sub
        End If

        Try
            CreateDataFile(TextBoxChallanNo.Text, TextBoxFile.Text)
            MessageBox.Show("Successful")
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try

    End Sub

    ''' <summary>
    ''' Exports one challan's master and detail lines, joined on CHALLAN_NUMBER, to an XML file. The
    ''' schema is written into the file with the rows, so the file records each column's type.
    ''' </summary>
    Private Sub CreateDataFile(ChallanNo As String, FileName As String)


        RegisterMicrosoftVisualStudio.SqlText = "select TRANSFER_TO, TRANSFER_DATE, TRANSFER_FROM, REF_NUMBER, PRODUCT_Code, Quantity, Price, VAT, BATCH, [ExpireDate] from scm_ItemDistributeMaster m inner join scm_ItemDistribute t on m.CHALLAN_NUMBER=t.CHALLAN_NUMBER where m.CHALLAN_NUMBER=?"
        Try
            Dim cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            cmd.Parameters.AddWithValue("@ChallanNo", ChallanNo)
            RegisterMicrosoftVisualStudio.da.SelectCommand = cmd
            RegisterMicrosoftVisualStudio.ds.EnforceConstraints = False
            If Not RegisterMicrosoftVisualStudio.ds.Tables("Report") Is Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("Report").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "Report")
            RegisterMicrosoftVisualStudio.ds.Tables("Report").WriteXml(FileName, XmlWriteMode.WriteSchema)


        Catch ex As OleDbException
            ' The exception is thrown again after the cursor is reset, so the click handler shows
            ' its message. Exceptions of other types are not caught here and reach the caller
            ' unchanged.
            Me.Cursor = Cursors.Default
            Throw
        End Try


    End Sub



    ''' <summary>
    ''' The next batch number: one more than this item's receipts in the current year, as
    ''' StockOutProductTransfer works it out for products.
    ''' </summary>
    Private Function getAutoBatch(ByVal pID As String) As String
        ' For example, three receipts of this item so far this year give a count of 3, so the
        ' suggested batch is 4. With no receipts this year the batch is 1.
        SqlText = "select count(Product_Code)+1 as Batch from scm_ItemReceive Where year(Receive_Date)=year(getdate()) and Product_Code='" & Replace(pID, "'", "''") & "'"
        Return GetSingleData("scm_ItemReceive", "Batch", SqlText)
    End Function
End Class
