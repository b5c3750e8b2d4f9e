Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class scm_ItemReceive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Totals are recomputed and the input validated first. The draft is refused if a final receipt
    ''' already exists. Then either a new draft master and its lines are inserted, or the old draft
    ''' lines are deleted, the master is updated and the lines are inserted again, all as one batch.
    ''' </summary>
    Private Sub ButtonSaveDraft_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSaveDraft.Click


        ' The command starts with whatever SqlText holds. Its text is replaced with the built
        ' batch before it runs.
        Dim Command As OleDb.OleDbCommand = New OleDb.OleDbCommand(SqlText, Conn)
        Dim RowAffected As Integer
        Dim sql1 = ""
        ' The supplier name is mapped to its party code. The N prefix keeps Unicode names intact,
        ' and TOP 1 takes a single code if several parties share the name.
        Dim EntryOn = "", supplierCode As String = GetSingleData("Party", "PARTY_CODE", "Select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & ComboBoxSupplier.Text.Replace("'", "''") & "'")
        Dim sql3 = ""
        Dim sql4 = ""
        Dim EntryOnNow As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")
        Dim WarehouseNo As String

        ' VatModification runs before anything is read, so the totals saved below match the grid
        ' as it is now.
        VatModification()
        SingleQuoteReplace(Me)
        ' A True result stops the save before any query runs.
        If NotValidData() Then
            Return
        End If

        WarehouseNo = ""
        ' Any saved final receipt for this invoice and supplier returns a warehouse name. A stored
        ' blank is reported as Central, so it still blocks the draft. With no match, WarehouseNo
        ' stays empty and is saved that way in the draft rows.
        WarehouseNo = GetSingleData("scm_ItemReceiveMaster", "WarehouseNo", "select iif(WarehouseNo='','Central',WarehouseNo) as WarehouseNo from scm_ItemReceiveMaster WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & supplierCode & "'")
        If WarehouseNo <> "" Then
            MessageBox.Show("This invoice already saved at Warehouse: " & WarehouseNo & ". It can not be saved as draft.", belneLor)
            Exit Sub
        End If

        ' Style 121 returns Entry_On as text. An empty result, or an empty invoice number, means
        ' no draft exists yet and a new one is inserted.
        If TextBoxInvoiceNumber.Text.Trim() <> "" Then
            EntryOn = GetSingleData("scm_ItemReceiveMasterDraft", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from scm_ItemReceiveMasterDraft WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & supplierCode & "'")
        End If

        If EntryOn = "" Then
            ' Entry_On comes from the server's getdate(), GRN starts blank and TotalChallanCash
            ' starts at 0. Val turns bad text into 0, while CDbl on the two modified totals raises
            ' an error for empty or non-numeric text.
            sql1 = "INSERT INTO scm_ItemReceiveMasterDraft ([CHALLAN_NUMBER],[SUPPLIER],[RECEIVE_DATE],[ORDER_REF_NUMBER],[RECEIVED_BY],[REMARKS],[ENTRY_BY],[TotalTradePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[GRN],[Entry_On],[TotalChallanCash],[TotalSalePrice],[InvoiceType],[InvoiceDueDate],[WarehouseNo],[BillNo],[MasterInvoiceNo],[GateEntryNo],[Disc_TrackFair],[Disc_Buffing],[Disc_Milling],[Disc_Shiving],[Disc_Toggleing],[Disc_Others],[PurchaseOrderNo],[RequisitionNo],[MRRNo],[VerifiedBy],[ApprovedBy],[Inc_Insurance],[Inc_Transport],[Inc_CNF],[Inc_Freight],[Inc_Rework],[Inc_LCCom],[Inc_Bank],[Inc_Custom],[Inc_Port],[Inc_Misc],[Charges],[PurchaseType],[LCNo],[ForeignCurrency],[ConversionRate]) " &
                "VALUES ('" & TextBoxInvoiceNumber.Text.Trim & "','" & supplierCode & "','" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "','" & TextBoxOrderNo.Text & "','" & TextBoxReceivedBy.Text & "','" & TextBoxRemarks.Text & "','" & UserName & "','" & Val(TextBoxTotalTradePrice.Text) & "','" & Val(TextBoxTotalVAT.Text) & "','" & Val(TextBoxLessDiscountAmount.Text) & "','" & Val(TextBoxNetInvoiceAmount.Text) & "','" & AdjustmentAmount & "','" & CDbl(TextBoxTotalVATModified.Text) & "','" & CDbl(TextBoxNetInvoiceAmountModified.Text) & "','',getdate(),'0','" & Val(TextBoxTotalSalePrice.Text) & "','" & ComboBoxInvoiceType.Text & "','" & DateTimePickerDueDate.Value.Date & "','" & WarehouseNo & "','" & TextBoxBillNo.Text & "','" & TextBoxMasterInvoiceNo.Text & "','" & TextBoxGateEntryNo.Text & "','" & Val(TextBoxDisc_TrackFair.Text) & "','" & Val(TextBoxDisc_Buffing.Text) & "','" & Val(TextBoxDisc_Milling.Text) & "','" & Val(TextBoxDisc_Shiving.Text) & "','" & Val(TextBoxDisc_Toggleing.Text) & "','" & Val(TextBoxDisc_Others.Text) & "','" & TextBoxPurchaseOrderNo.Text & "','" & TextBoxRequisitionNo.Text & "','" & TextBoxMRRNo.Text & "','" & TextBoxVerifiedBy.Text & "','" & TextBoxApprovedBy.Text & "','" & Val(TextBoxInc_Insurance.Text) & "','" & Val(TextBoxInc_Transport.Text) & "','" & Val(TextBoxInc_CNF.Text) & "','" & Val(TextBoxInc_Freight.Text) & "','" & Val(TextBoxInc_Rework.Text) & "','" & Val(TextBoxInc_LCCom.Text) & "','" & Val(TextBoxInc_Bank.Text) & "','" & Val(TextBoxInc_Custom.Text) & "','" & Val(TextBoxInc_Port.Text) & "','" & Val(TextBoxInc_Misc.Text) & "','" & Val(TextBoxCharges.Text) & "','" & ComboBoxPurchaseType.Text & "','" & TextBoxLCNo.Text & "','" & ComboBoxForeignCurrency.Text & "','" & Val(TextBoxConversionRate.Text) & "');"

            ' The grid always keeps a trailing new row, so a count below 2 means no item lines.
            ' This check comes before anything is sent.
            If DataGridView1.Rows.Count < 2 Then
                MessageBox.Show("Select Item")
                Return
            End If
            If MessageBox.Show("Are you sure to save as Draft? Next time you can edit.", belneLor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            ' Stopping at Count - 2 leaves out the trailing new row: three item lines give a count
            ' of 4 and i runs 0 to 2.
            For i = 0 To DataGridView1.Rows.Count - 2
                ' Free-text cells go through QuoteValue, and the quantity, weight and size cells
                ' go through Val, so an empty cell is saved as 0.
                sql3 = sql3 & "INSERT INTO [scm_ItemReceiveDraft]([PRODUCT_CODE],[CHALLAN_NUMBER],[SUPPLIER],[RECEIVE_DATE],[QUANTITY],[WEIGHT],[SIZE],[PRICE],[VAT],[BATCH],[ExpireDate],[SLNo],[WarehouseNo]) VALUES('" & QuoteValue(DataGridView1.Item("ProductCode", i).Value) & "','" & TextBoxInvoiceNumber.Text.Trim & "','" & supplierCode & "','" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "','" & Val(DataGridView1.Item("Qty", i).Value) & "','" & Val(DataGridView1.Item("dgvWeight", i).Value) & "','" & Val(DataGridView1.Item("dgvSize", i).Value) & "','" & QuoteValue(DataGridView1.Item("UnitPrice", i).Value) & "','" & QuoteValue(DataGridView1.Item("UnitVAT", i).Value) & "','" & QuoteValue(DataGridView1.Item("Batch", i).Value) & "','" & QuoteValue(DataGridView1.Item("ExpireDate", i).Value) & "','" & QuoteValue(DataGridView1.Item("SN", i).Value) & "','" & WarehouseNo & "');"
            Next
        Else
            ' An existing draft is replaced only after the user confirms.
            If MessageBox.Show("Do you want to edit the draft?", belneLor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' The lines are deleted and inserted again rather than matched one by one, so rows
            ' removed from the grid also leave the draft. The UPDATE rewrites only the columns it
            ' lists; the rest keep what the first save stored.
            sql1 = "Delete from [scm_ItemReceiveDraft] where CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & supplierCode & "';"
            sql1 = sql1 & "UPDATE scm_ItemReceiveMasterDraft SET [RECEIVE_DATE]='" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "',[ORDER_REF_NUMBER]='" & TextBoxOrderNo.Text & "',[RECEIVED_BY]='" & TextBoxReceivedBy.Text & "',[REMARKS]='" & TextBoxRemarks.Text & "',[ENTRY_BY]='" & UserName & "',[TotalTradePrice]='" & Val(TextBoxTotalTradePrice.Text) & "',[TotalSalePrice]='" & Val(TextBoxTotalSalePrice.Text) & "',[TotalVAT]='" & Val(TextBoxTotalVAT.Text) & "',[LessDiscountAmount]='" & Val(TextBoxLessDiscountAmount.Text) & "',[NetInvoiceAmount]='" & Val(TextBoxNetInvoiceAmount.Text) & "',[AdjustmentAmount]='" & AdjustmentAmount & "',TotalVATModified='" & CDbl(TextBoxTotalVATModified.Text) & "',NetInvoiceAmountModified='" & CDbl(TextBoxNetInvoiceAmountModified.Text) & "',GRN='" & TextBoxGRN.Text & "',TotalChallanCash='0',[VerifiedBy]='" & TextBoxVerifiedBy.Text & "',[ApprovedBy]='" & TextBoxApprovedBy.Text & "' WHERE [CHALLAN_NUMBER]='" & TextBoxInvoiceNumber.Text.Trim & "' and [SUPPLIER]='" & supplierCode & "';"

            For i = 0 To DataGridView1.Rows.Count - 2
                ' On this path RECEIVE_DATE gets the delivery date alone, while the insert path
                ' joins the date and the time.
                sql4 = sql4 & "INSERT INTO [scm_ItemReceiveDraft]([PRODUCT_CODE],[CHALLAN_NUMBER],[SUPPLIER],[RECEIVE_DATE],[QUANTITY],[WEIGHT],[SIZE],[PRICE],[VAT],[BATCH],[ExpireDate],[SLNo],[WarehouseNo]) VALUES('" & QuoteValue(DataGridView1.Item("ProductCode", i).Value) & "','" & TextBoxInvoiceNumber.Text.Trim & "','" & supplierCode & "','" & DateTimePickerDeliveryDate.Value.Date & "','" & Val(DataGridView1.Item("Qty", i).Value) & "','" & Val(DataGridView1.Item("dgvWeight", i).Value) & "','" & Val(DataGridView1.Item("dgvSize", i).Value) & "','" & QuoteValue(DataGridView1.Item("UnitPrice", i).Value) & "','" & QuoteValue(DataGridView1.Item("UnitVAT", i).Value) & "','" & QuoteValue(DataGridView1.Item("Batch", i).Value) & "','" & QuoteValue(DataGridView1.Item("ExpireDate", i).Value) & "','" & QuoteValue(DataGridView1.Item("SN", i).Value) & "','" & WarehouseNo & "'); "
            Next
        End If

        Command.CommandType = CommandType.Text
        ' Each path fills only one of sql3 and sql4, so the other is empty. The batch keeps its
        ' order, so in the edit path the delete runs before the new lines are inserted.
        Command.CommandText = sql1 + sql3 + sql4
        ' The connection is opened only for this batch and is closed on both the error path and
        ' the success path.
        Conn.Open()
        Try
            RowAffected = Command.ExecuteNonQuery
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()

        ' After a save, the delivery pickers go back to now and the label shows that the form
        ' holds a draft.
        DateTimePickerDeliveryDate.Value = Now
        DateTimePickerDeliveryTime.Value = Now
        LabelSaveAs.Text = "Draft"
        MessageBox.Show("Draft saved properly.", belneLor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ComboBoxSupplier.Focus()

    End Sub


    ''' <summary>
    ''' Joining with "" turns an empty cell (Nothing) into an empty string, and doubling the quotes
    ''' lets the text sit inside SQL quotes: O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function QuoteValue(value As Object) As String
        Dim text As String = "" & value
        Return text.Replace("'", "''")
    End Function

    Private Sub CheckBoxAutoVatP_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxAutoVatP.CheckedChanged
        ' The VAT percent box can be edited only while automatic VAT is checked.
        TextBoxVATPercent.Enabled = CheckBoxAutoVatP.Checked
    End Sub

    Private Sub setProductFromSearch(ProductName As String)
        Try
            ' An item already on the grid is not added a second time.
            For i = 0 To DataGridView1.Rows.Count - 1
                If DataGridView1.Item("dgvProductName", i).Value = ProductName Then
                    Exit Sub
                End If
            Next
            ' The new-row placeholder's index is also the index that Rows.Add gives the added
            ' line. With two item lines the count is 3, so the index is 2, and the added row takes
            ' index 2.
            DatagridProductNameRow = DataGridView1.Rows.Count - 1

            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Name='" & ProductName.Replace("'", "''") & "'")

            If foundRows.Length > 0 Then
                DataGridView1.Rows.Add()

                DataGridView1.Item("SN", DatagridProductNameRow).Value = DatagridProductNameRow + 1
                DataGridView1.Item("ProductCode", DatagridProductNameRow).Value = foundRows(0).Item("Product_Code")
                DataGridView1.Item("dgvProductName", DatagridProductNameRow).Value = foundRows(0).Item("Product_Name")
                DataGridView1.Item("ProductCode", DatagridProductNameRow).Value = foundRows(0).Item("Product_Code")
                DataGridView1.Item("ItemThickness", DatagridProductNameRow).Value = foundRows(0).Item("ItemThickness")
                DataGridView1.Item("ItemCategory", DatagridProductNameRow).Value = foundRows(0).Item("ItemCategory")
                DataGridView1.Item("ItemGrade", DatagridProductNameRow).Value = foundRows(0).Item("ItemGrade")
                DataGridView1.Item("Stock", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_STOCK_IN_HAND")
                DataGridView1.Item("UnitPrice", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_UNIT_COST")
                DataGridView1.Item("UnitVATP", DatagridProductNameRow).Value = IIf(CheckBoxIncludeDefaultVAT.Checked, foundRows(0).Item("PRODUCT_VAT"), 0)
                DataGridView1.Item("UnitSalePrice", DatagridProductNameRow).Value = foundRows(0).Item("PRODUCT_SALES_PRICE")
                DataGridView1.Item("ExpireDate", DatagridProductNameRow).Value = DateAdd(DateInterval.Year, 1, Now.Date)

                ' Nothing compared with "" is True in Visual Basic, so a new line's empty Batch
                ' cell gets the automatic batch when the box is checked.
                If CheckBoxAutoBatch.Checked And DataGridView1.Item("Batch", DatagridProductNameRow).Value = "" Then
                    DataGridView1.Item("Batch", DatagridProductNameRow).Value = getAutoBatch(foundRows(0).Item("Product_Code"))
                End If
            End If

            ComboBoxProductName.Visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, belneLor)
        End Try
    End Sub

    Private Sub TextBoxItemCodeS_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxItemCodeS.TextChanged

    End Sub
    Private Sub TextBoxItemCodes_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBoxItemCodeS.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' The item name is looked up by its exact code. An empty result is treated as not
            ' found, and the code box is cleared only on success so a wrong code can be corrected.
            Dim productName = GetSingleData("ItemCode", "ItemName", "select top 1 ItemName from scm_Items where ItemCode='" & TextBoxItemCodeS.Text.Replace("'", "''") & "'")

            If productName = "" Then
                MessageBox.Show("Item did not found.", belneLor)
            Else
                setProductFromSearch(productName)
                TextBoxItemCodeS.Text = ""
            End If
        End If
    End Sub


    Private Sub ButtonDraftList_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDraftList.Click

        ' The product list is filled only when the grid holds no item lines.
        If DataGridView1.Rows.Count <= 1 Then
            FillProductList()
        End If

        Dim gform As New FormGeneralSearch
        gSearchValue = ""
        ' CHALLAN_NUMBER comes first and SupplierName second because the GotFocus handler reads
        ' part 0 as the invoice and part 1 as the supplier.
        SqlText = "select [CHALLAN_NUMBER],(select PARTY_NAME from Party where PARTY_CODE=SUPPLIER) as SupplierName,[RECEIVE_DATE],[ORDER_REF_NUMBER],[RECEIVED_BY],[REMARKS],[ENTRY_BY],[TotalTradePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[GRN],[Entry_On],[TotalChallanCash],[TotalSalePrice],[InvoiceType],[InvoiceDueDate] from scm_ItemReceiveMasterDraft"
        gform.Text = "Draft_List_" & Now.ToString
        gform.ComboBoxNoofColumns.Text = 7
        gform.PassQuery(SqlText)
    End Sub

    Private Sub ButtonDraftList_GotFocus(sender As Object, e As EventArgs) Handles ButtonDraftList.GotFocus
        If gSearchValue = "" Then Exit Sub
        ' Appending "#" makes index 1 exist even when the pick holds no supplier part.
        gSearchValue = gSearchValue & "#"
        ComboBoxSupplier.Text = gSearchValue.Split("#"c)(1)
        TextBoxInvoiceNo.Text = gSearchValue.Split("#"c)(0)
        gSearchValue = ""
    End Sub

    Private Sub TextBoxGRN_TextChanged(sender As Object, e As EventArgs) Handles TextBoxGRN.TextChanged

    End Sub

    Private Sub TextBoxOrderNo_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxOrderNo.KeyUp
        ' Each key release reloads the requisition items. Unlike the TextChanged path, this call
        ' checks neither the supplier nor frmshown.
        LoadOrderItems()
    End Sub
    ''' <summary>
    ''' The next batch number: one more than this item's receipts in the current year, as
    ''' StockOutProductTransfer works it out for products.
    ''' </summary>
    Private Function getAutoBatch(ByVal pID As String) As String
        ' The batch is one more than this product's receipts in the server's current year: four
        ' receipts this year give 5, and none give 1.
        SqlText = "select count(Product_Code)+1 as Batch from scm_ItemReceive Where year(Receive_Date)=year(getdate()) and Product_Code='" & Replace(pID, "'", "''") & "'"
        Return GetSingleData("scm_ItemReceive", "Batch", SqlText)
    End Function

End Class
