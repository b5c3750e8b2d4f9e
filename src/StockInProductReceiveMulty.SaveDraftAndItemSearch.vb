Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class StockInProductReceiveMulty
    ''' <summary>
    ''' Draft save. A new invoice gets a master draft row and one draft detail row per item. An
    ''' existing draft is edited by deleting its detail rows, updating its master draft row and
    ''' reinserting the details. Stock quantities and the history procedure are left alone here;
    ''' those changes happen only at final save.
    ''' </summary>
    Private Sub ButtonSaveDraft_Click(sender As Object, e As EventArgs) Handles ButtonSaveDraft.Click
        Dim qry As String
        Dim i As Integer
        ' CommandText is replaced with the assembled statements before execution.
        Dim cm As OleDbCommand = New OleDbCommand(SqlText, Conn)
        Dim EntryOn As String = ""
        ' Drafts, like final receipts, are keyed by invoice number plus this party code, not by
        ' the supplier name.
        Dim Supplier As String = GetSingleData("Party", "PARTY_CODE", "Select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & ComboBoxSupplier.Text.Replace("'", "''") & "'")
        Dim qryDetails As String = ""
        Dim qryDetailsModified As String = ""
        Dim NetCost As Double = 0
        Dim dtDeliveryDateTime As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")


        ' Runs in the same order as final save, so the totals written into the draft are
        ' recalculated before validation.
        VatModification()
        SingleQuoteReplace(Me)

        If NotValidData() Then Return
        ' Once an invoice has a final master row, it can no longer have a draft.
        If GetSingleData("STOCK_IN_PRODUCT_RECEIVE_MASTER", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from STOCK_IN_PRODUCT_RECEIVE_MASTER WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & Supplier & "'") <> "" Then
            MessageBox.Show("This invoice already saved. It can not be saved as draft.", belnelor)
            Return
        End If
        If TextBoxInvoiceNumber.Text.Trim <> "" Then EntryOn = GetSingleData("STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & Supplier & "'")
        ' EntryOn stays empty when no draft exists or the invoice number is blank, which leads to
        ' a new draft insert. The GRN column is left empty here, whereas an edit writes the GRN
        ' box.
        If EntryOn = "" Then
            'insert master
            qry = "INSERT INTO STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT ([CHALLAN_NUMBER],[SUPPLIER],[RECEIVE_DATE],[ORDER_REF_NUMBER],[RECEIVED_BY],[REMARKS],[ENTRY_BY],[TotalTradePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[GRN],[Entry_On],[TotalChallanCash],[TotalSalePrice],[InvoiceType],[InvoiceDueDate],[MasterInvoiceNo]) VALUES ('" & TextBoxInvoiceNumber.Text.Trim & "','" & Supplier & "','" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "',N'" & TextBoxOrderNo.Text & "',N'" & TextBoxReceivedBy.Text & "',N'" & TextBoxRemarks.Text & "',N'" & UserName & "','" & TotalTradePrice & "','" & TotalVAT & "','" & LessDiscountAmount & "','" & NetInvoiceAmount & "','" & AdjustmentAmount & "','" & CDbl(TextBoxTotalVATModified.Text) & "','" & CDbl(TextBoxNetInvoiceAmountModified.Text) & "','',getdate(),'" & Val(TextBoxChallanCashReceive.Text) & "','" & TotalInventorySalePrice & "','" & ComboBoxInvoiceType.Text & "','" & DateTimePickerDueDate.Value.Date & "','" & TextBoxMasterInvoiceNo.Text & "');"

            ' Nothing has been executed yet, so leaving here discards the master insert text.
            If DataGridView1.Rows.Count < 2 Then
                MessageBox.Show("Select Item")
                Return
            End If

            'if you dont want to save as draft then return
            If MessageBox.Show("Are you sure to save as Draft? Next time you can edit.", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Return

            'insert details (rest of the rows of datagridview1 expect last row)
            For i = 0 To DataGridView1.Rows.Count - 2
                ' Division binds tighter than +, so this matches final save: unit price plus
                ' UnitVAT per unit, then discounted by NetUnitCost. Example: 100 + 30/10 = 103.
                NetCost = Val(NetUnitCost(Val(DataGridView1("UnitPrice", i).Value) + Val(DataGridView1("UnitVAT", i).Value) / Val(DataGridView1("Qty", i).Value)))
                If Not NetCost >= 0 Then NetCost = 0
                ' In the new-draft branch, RECEIVE_DATE includes the time from the time picker and
                ' PRICE is rounded to two places.
                qryDetails = qryDetails & "INSERT INTO [STOCK_IN_PRODUCT_RECEIVE_DRAFT]([PRODUCT_CODE],[CHALLAN_NUMBER],[SUPPLIER],[RECEIVE_DATE],[QUANTITY],[PRICE],[VAT],[BATCH],[ExpireDate],[SLNo],[UnitSalePrice],[AutoVat],[NetUnitCost],[AutoBatch]) VALUES('" & SqlLiteralText(DataGridView1("ProductCode", i).Value) & "','" & TextBoxInvoiceNumber.Text.Trim & "','" & Supplier & "','" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "','" & SqlLiteralText(DataGridView1("Qty", i).Value) & "','" & Math.Round(Val(DataGridView1("UnitPrice", i).Value), 2) & "','" & SqlLiteralText(DataGridView1("UnitVAT", i).Value) & "','" & SqlLiteralText(DataGridView1("Batch", i).Value) & "','" & DateTime.ParseExact(DataGridView1("ExpireDate", i).Value, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "','" & SqlLiteralText(DataGridView1("SN", i).Value) & "','" & SqlLiteralText(DataGridView1("UnitSalePrice", i).Value) & "','" & SqlLiteralText(DataGridView1("AutoVat", i).Value) & "','" & Math.Round(Val(NetCost), 2) & "','" & SqlLiteralText(DataGridView1("AutoBatch", i).Value) & "');"
            Next
        Else 'update already draft saved invoice
            ' This branch has no item-count check. With no item rows, the draft's detail rows are
            ' deleted and none are reinserted.
            If MessageBox.Show("Do you want to edit the draft?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Return
            'delete all the data of that invoice before inserting
            qry = "Delete from [STOCK_IN_PRODUCT_RECEIVE_DRAFT] where CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & Supplier & "';"

            ' Rewrites every master draft field except the invoice number and supplier, which stay
            ' the key of the row.
            qry = qry & "UPDATE STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT SET [RECEIVE_DATE]='" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "',[ORDER_REF_NUMBER]=N'" & TextBoxOrderNo.Text & "',[RECEIVED_BY]=N'" & TextBoxReceivedBy.Text & "',[REMARKS]=N'" & TextBoxRemarks.Text & "',[ENTRY_BY]=N'" & UserName & "',[TotalTradePrice]='" & TotalTradePrice & "',[TotalSalePrice]='" & TotalInventorySalePrice & "',[TotalVAT]='" & TotalVAT & "',[LessDiscountAmount]='" & LessDiscountAmount & "',[NetInvoiceAmount]='" & NetInvoiceAmount & "',[AdjustmentAmount]='" & AdjustmentAmount & "',TotalVATModified='" & CDbl(TextBoxTotalVATModified.Text) & "',NetInvoiceAmountModified='" & CDbl(TextBoxNetInvoiceAmountModified.Text) & "',GRN='" & TextBoxGRN.Text & "',TotalChallanCash='" & Val(TextBoxChallanCashReceive.Text) & "',[InvoiceType]='" & ComboBoxInvoiceType.Text & "',[InvoiceDueDate]='" & DateTimePickerDueDate.Value.Date & "',[MasterInvoiceNo]='" & TextBoxMasterInvoiceNo.Text & "' WHERE [CHALLAN_NUMBER]='" & TextBoxInvoiceNumber.Text.Trim & "' and [SUPPLIER]='" & Supplier & "';"


            'insert all the data of that invoice after delete
            For i = 0 To DataGridView1.Rows.Count - 2
                'loops until second up last row's data to insert
                NetCost = Val(NetUnitCost(Val(DataGridView1("UnitPrice", i).Value) + Val(DataGridView1("UnitVAT", i).Value) / Val(DataGridView1("Qty", i).Value)))
                ' Same NaN-or-negative guard as the new-draft loop.
                If Not NetCost >= 0 Then NetCost = 0
                ' In this edit branch, RECEIVE_DATE gets the delivery date only, without the time
                ' part.
                qryDetailsModified = qryDetailsModified & "INSERT INTO [STOCK_IN_PRODUCT_RECEIVE_DRAFT]([PRODUCT_CODE],[CHALLAN_NUMBER],[SUPPLIER],[RECEIVE_DATE],[QUANTITY],[PRICE],[VAT],[BATCH],[ExpireDate],[SLNo],[UnitSalePrice],[AutoVat],[NetUnitCost],[AutoBatch]) VALUES('" & SqlLiteralText(DataGridView1("ProductCode", i).Value) & "','" & TextBoxInvoiceNumber.Text.Trim & "','" & Supplier & "','" & DateTimePickerDeliveryDate.Value.Date & "','" & SqlLiteralText(DataGridView1("Qty", i).Value) & "','" & Math.Round(Val(DataGridView1("UnitPrice", i).Value), 2) & "','" & SqlLiteralText(DataGridView1("UnitVAT", i).Value) & "','" & SqlLiteralText(DataGridView1("Batch", i).Value) & "','" & DateTime.ParseExact(DataGridView1("ExpireDate", i).Value, "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "','" & SqlLiteralText(DataGridView1("SN", i).Value) & "','" & SqlLiteralText(DataGridView1("UnitSalePrice", i).Value) & "','" & SqlLiteralText(DataGridView1("AutoVat", i).Value) & "','" & Math.Round(Val(NetCost), 2) & "','" & SqlLiteralText(DataGridView1("AutoBatch", i).Value) & "'); "
            Next
        End If
        '--------------------------create or update draft is complete---------------------------------------

        cm.CommandType = CommandType.Text
        ' Only one of the two detail strings is filled, depending on the branch. In an edit, the
        ' delete and update run before the reinserts.
        cm.CommandText = qry & qryDetails & qryDetailsModified
        Conn.Open()
        Try
            cm.Transaction = Conn.BeginTransaction()
            ' i is reused to hold the number of affected rows.
            i = cm.ExecuteNonQuery
            cm.Transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            If cm.Transaction IsNot Nothing Then cm.Transaction.Rollback()
            Conn.Close()
            Return
        End Try
        Conn.Close()

        ' Only the date pickers and the label are reset; the grid and fields stay as saved.
        DateTimePickerDeliveryDate.Value = Now
        DateTimePickerDeliveryTime.Value = Now
        LabelSaveAs.Text = "Draft"
        MessageBox.Show("Draft saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ComboBoxSupplier.Focus()
    End Sub

    ''' <summary>
    ''' Same quote doubling as QuoteLiteral.
    ''' </summary>
    Private Function SqlLiteralText(value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' While frmshown is 0, only the VAT percent box is toggled. After that, each grid row's VAT
    ''' percent and VAT amount are zeroed, including the last row, and then recalculated.
    ''' </summary>
    Private Sub CheckBoxAutoVatP_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoVatP.CheckedChanged
        TextBoxVATPercent.Enabled = CheckBoxAutoVatP.Checked
        If frmshown = 0 Then Exit Sub
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView1("UnitVATP", i).Value = 0
            DataGridView1("UnitVAT", i).Value = 0
        Next
        VatModification()

    End Sub
    ''' <summary>
    ''' Enter looks up the product name by exact code and adds it through the same path as a name
    ''' search, then clears the box for the next code.
    ''' </summary>
    Private Sub TextBoxItemCodes_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxItemCodeS.KeyUp

        If e.KeyCode = Keys.Enter Then
            Dim ProductName As String = GetSingleData("Proudct", "Product_name", "select top 1 Product_Name from Product where Product_Code='" & TextBoxItemCodeS.Text.Replace("'", "''") & "'")
            If ProductName = "" Then
                MessageBox.Show("Item did not found.", belnelor)
                Exit Sub
            End If
            setProductFromSearch(ProductName)
            TextBoxItemCodeS.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Adds one grid row for a product from the RECEIVINGPRODUCT table, unless a row with that name
    ''' is already in the grid.
    ''' </summary>
    Private Sub setProductFromSearch(ProductName As String)
        Try
            Dim i As Integer
            For i = 0 To DataGridView1.Rows.Count - 1
                'if product name already added then dont add again
                If DataGridView1("dgvProductName", i).Value = ProductName Then Exit Sub
            Next
            ' The new row's index is the current last-row index. Example: three item rows plus the
            ' last row give Count 4, so the product lands at index 3 with SN 4.
            DatagridProductNameRow = DataGridView1.Rows.Count - 1
            ' Quotes are doubled because DataTable.Select parses its filter as an expression with
            ' '...' strings.
            foundRows = ds.Tables("RECEIVINGPRODUCT").Select("Product_Name='" & ProductName.Replace("'", "''") & "'")
            If foundRows.Length > 0 Then
                DataGridView1.Rows.Add()
                DataGridView1("SN", DatagridProductNameRow).Value = DatagridProductNameRow + 1
                DataGridView1("ProductCode", DatagridProductNameRow).Value = foundRows(0)("Product_Code")
                DataGridView1("dgvProductName", DatagridProductNameRow).Value = foundRows(0)("Product_Name")
                DataGridView1("AutoBatch", DatagridProductNameRow).Value = IIf(CheckBoxAutoBatch.Checked, 1, 0)
                DataGridView1("Stock", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_STOCK_IN_HAND")
                DataGridView1("AutoVat", DatagridProductNameRow).Value = IIf(CheckBoxAutoVatP.Checked, 1, 0)
                DataGridView1("UnitPrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_UNIT_COST")
                ' The product's default VAT percent is used only when that checkbox is on;
                ' otherwise the row starts at 0.
                DataGridView1("UnitVATP", DatagridProductNameRow).Value = IIf(CheckBoxIncludeDefaultVAT.Checked, foundRows(0)("PRODUCT_VAT"), 0)
                DataGridView1("UnitSalePrice", DatagridProductNameRow).Value = foundRows(0)("PRODUCT_SALES_PRICE")
                ' An auto batch number is filled only when auto batch is on and the cell is still
                ' empty.
                If CheckBoxAutoBatch.Checked = True And DataGridView1("Batch", DatagridProductNameRow).Value = "" Then DataGridView1("Batch", DatagridProductNameRow).Value = getAutoBatch(foundRows(0)("Product_Code"))
            End If

            ComboBoxProductName.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
    End Sub


    Private Sub TextBoxItemCodeS_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemCodeS.TextChanged

    End Sub

    ''' <summary>
    ''' The product list is filled first only when the grid has no item rows. gSearchValue is
    ''' cleared so the GotFocus handler reads only a value set after this click.
    ''' </summary>
    Private Sub ButtonDraftList_Click(sender As Object, e As EventArgs) Handles ButtonDraftList.Click
        If Not DataGridView1.Rows.Count > 1 Then FillProductList()
        Dim formGSearch As FormGeneralSearch = New FormGeneralSearch
        gSearchValue = ""
        SqlText = "select [CHALLAN_NUMBER],(select PARTY_NAME from Party where PARTY_CODE=SUPPLIER) as SupplierName,[RECEIVE_DATE],[ORDER_REF_NUMBER],[RECEIVED_BY],[REMARKS],[ENTRY_BY],[TotalTradePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[GRN],[Entry_On],[TotalChallanCash],[TotalSalePrice],[InvoiceType],[InvoiceDueDate],Coalesce(MasterInvoiceNo,'') as MasterInvoiceNo from STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT"
        formGSearch.Text = "Draft_List_" & Now.ToString
        formGSearch.ComboBoxNoofColumns.Text = 7
        formGSearch.PassQuery(SqlText)
    End Sub

    Private Sub ButtonStock_Click(sender As Object, e As EventArgs) Handles ButtonStock.Click
        Dim formGSearch As FormGeneralSearch = New FormGeneralSearch
        ' Asks spInventoryStock for stock from a fixed start date up to the chosen delivery date
        ' and time. It is filtered by the item code box and the supplier name.
        SqlText = "exec spInventoryStock '1/1/2000','" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "','" & TextBoxItemCodeS.Text.Replace("'", "''") & "','" & ComboBoxSupplier.Text.Replace("'", "''") & "','Stock On Time'"
        formGSearch.Text = "Stock_On_Time_" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString).ToString
        formGSearch.ComboBoxNoofColumns.Text = 7
        formGSearch.PassQuery(SqlText)
    End Sub

    Private Sub ButtonInvoiceNumber_GotFocus(sender As Object, e As EventArgs) Handles ButtonInvoiceNumber.GotFocus
        'suppose general search value for invoicenumber is "1020" then we search with #1020 i.e starting # is used for prioritizing invoicenumber in any general search with bigger search result
        gSearchValue = gSearchValue & "#"
        '#1020 is split by spit function and matched for invoice number with the parsed result. Where invoice number contains hashtag(#) at starting always and parsed result = 1020 & "" for spliting only a single word
        TextBoxInvoiceNumber.Text = gSearchValue.Split("#")(0)
        ' Clearing it stops the same search result from being applied again on a later focus.
        gSearchValue = ""
        If TextBoxInvoiceNumber.Text <> "" Then TextBoxInvoiceNumber.Focus()
    End Sub

    ''' <summary>
    ''' Appending "#" ensures Split yields at least two parts. Example: "1020#X" becomes "1020#X#",
    ''' giving invoice "1020" and supplier "X". A plain "1020" gives an empty supplier.
    ''' </summary>
    Private Sub ButtonDraftList_GotFocus(sender As Object, e As EventArgs) Handles ButtonDraftList.GotFocus
        'suppose general search value for invoicenumber is "1020", SUPPLIER CODE IS "102030" then we search with #1020#102030 i.e starting # is used for prioritizing invoicenumber and supplier number in any general search with bigger search result. If you have more primary key to make then use more # and necessary splits
        gSearchValue = gSearchValue & "#"
        '#1020#102030 is split by spit function  for supplier code with index 1 and invoicenumber with index 0
        ComboBoxSupplier.Text = gSearchValue.Split("#")(1)
        ' The supplier is set before the invoice number, so the invoice number's TextChanged
        ' handler already sees the selected supplier.
        TextBoxInvoiceNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""
    End Sub

    ''' <summary>
    ''' Clearing the invoice number raises TextChanged, which empties the form and grid.
    ''' </summary>
    Private Sub ButtonCear_Click(sender As Object, e As EventArgs) Handles ButtonCear.Click
        TextBoxInvoiceNumber.Text = ""
    End Sub

    Private Sub CheckBoxAutoBatch_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoBatch.CheckedChanged
        ' With auto batch on, setProductFromSearch fills the Batch cell, so manual editing of that
        ' column is turned off.
        Batch.ReadOnly = CheckBoxAutoBatch.Checked
    End Sub

    Private Sub ButtonItemStock_Click(sender As Object, e As EventArgs) Handles ButtonItemStock.Click
        ShowItemStock(TextBoxItemCodeS.Text)
    End Sub
    Private Sub StockInProductReceiveMulty_Click(sender As Object, e As EventArgs) Handles Me.Click

    End Sub

    Private Sub StockInProductReceiveMulty_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' frmWait is shown by the save methods, so it is hidden when this form closes.
        frmWait.Hide()
    End Sub
    ''' <summary>
    ''' The next batch number: one more than this product's receipts in the current year, as
    ''' StockOutProductTransfer works it out.
    ''' </summary>
    Private Function getAutoBatch(ByVal pID As String) As String
        ' Only final receive rows are counted, because draft rows live in
        ' STOCK_IN_PRODUCT_RECEIVE_DRAFT. Example: four receipts of the product in the current
        ' year give batch 5. SqlText is overwritten as a side effect.
        SqlText = "select count(Product_Code)+1 as Batch from STOCK_IN_PRODUCT_RECEIVE Where year(Receive_Date)=year(getdate()) and Product_Code=?"
        Return GetSingleData("STOCK_IN_PRODUCT_RECEIVE", "Batch", SqlText, pID)
    End Function

End Class
