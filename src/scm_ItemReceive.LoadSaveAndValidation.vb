Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_ItemReceive
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Any change of supplier empties the totals, the invoice number and the grid first, so nothing
    ''' from the previous supplier is left behind.
    ''' </summary>
    Private Sub ComboBoxSupplier_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSupplier.SelectedIndexChanged
        Try
            clearValues()
            Me.TextBoxInvoiceNumber.Text = ""
            Me.DataGridView1.Rows.Clear()
            ' frmshown becomes 1 only in the Shown handler. A selection change raised before that,
            ' for example while Load fills the combo, therefore only clears and does no lookups.
            If frmshown = 0 Then
                Exit Sub
            End If
            ' With no supplier chosen there is nothing to look up, so the cleared form stays as it
            ' is.
            If ComboBoxSupplier.Text = "" Then Exit Sub

            Dim SupplierCode As String

            ' Quotes in the name are doubled so the name stays one SQL literal. With "top 1", one
            ' code is taken even if two parties share a name.
            SupplierCode = GetSingleData("Party", "PARTY_CODE", "Select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & ComboBoxSupplier.Text.Replace("'", "''") & "'")

            ' The item list is reloaded before ShowExistingRecord runs for the chosen supplier.
            FillProductList()
            ShowExistingRecord()

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' With rounding on, the trade total, the changed VAT and the net amount are shown as whole
    ''' numbers; with it off, they get two decimals. The sale total and the plain VAT are shown as
    ''' they are. Math.Round rounds a midpoint to the even number, so 2.5 shows as 2 and 3.5 as 4.
    ''' </summary>
    Private Sub showCurrentState()
        If CheckBoxRounding.Checked Then
            TextBoxTotalTradePrice.Text = Math.Round(TotalTradePrice)
            TextBoxTotalSalePrice.Text = TotalInventorySalePrice
            TextBoxTotalVAT.Text = TotalVAT
            TextBoxTotalVATModified.Text = Math.Round(TotalVAT)
            TextBoxNetInvoiceAmount.Text = Math.Round(NetInvoiceAmount)
        Else
            TextBoxTotalTradePrice.Text = Math.Round(TotalTradePrice, 2)
            TextBoxTotalSalePrice.Text = TotalInventorySalePrice
            TextBoxTotalVAT.Text = TotalVAT
            TextBoxTotalVATModified.Text = Math.Round(TotalVAT, 2)
            TextBoxNetInvoiceAmount.Text = Math.Round(NetInvoiceAmount, 2)
        End If

    End Sub
    ''' <summary>
    ''' Toggling rounding recomputes the figures through VatModification.
    ''' </summary>
    Private Sub CheckBoxRounding_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRounding.CheckedChanged
        VatModification()
    End Sub
    ''' <summary>
    ''' Makes the final save of a receipt. The draft must already exist, and only a challan with no
    ''' final master row for this supplier is written. Everything goes out as one SQL batch in one
    ''' transaction: the master insert, then for each line a detail insert followed by its stock
    ''' update, then the deletion of the draft rows. If any statement fails, nothing is kept.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim SaveSqlMaster As String = ""
        Dim SaveSqlDetail As String = ""
        Dim SaveSqlRemaining As String = ""

        Dim SaveStockSql As String = ""

        ' Holds the Entry_On text of a final master row with this challan and supplier. It stays
        ' "" when there is none, which is what lets the insert path run.
        Dim ExistedRecordId = ""
        ' SqlText here is whatever the last query left in it. CommandText is replaced with the
        ' save batch before the command runs.
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(SqlText, Conn)
        Dim NoOfRowsAffected As Integer
        Dim SupplierCode As String

        SupplierCode = GetSingleData("Party", "PARTY_CODE", "Select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & ComboBoxSupplier.Text.Replace("'", "''") & "'")

        Dim CashChallanId As String = ""

        Dim EntryTime = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")
        ' VatModification runs before the checks and the insert read the total boxes.
        VatModification()
        SingleQuoteReplace(Me)
        ' NotValidData shows its own message and moves the focus, so this only stops.
        If NotValidData() Then Exit Sub

        ' An empty result is taken to mean there is no draft master for this challan and supplier.
        ' The final save is refused until Save Draft has been used.
        If GetSingleData("scm_ItemReceiveMasterDraft", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from scm_ItemReceiveMasterDraft WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & SupplierCode & "'") = "" Then
            MessageBox.Show("Before final save you need to save as draft.")
            ButtonSaveDraft.Focus()
            Exit Sub
        End If

        ' A blank invoice number skips the lookup and leaves ExistedRecordId as "".
        If TextBoxInvoiceNumber.Text.Trim <> "" Then
            ExistedRecordId = GetSingleData("scm_ItemReceiveMaster", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from scm_ItemReceiveMaster WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & SupplierCode & "'")
        End If

        ' Only a receipt with no final master is inserted. The master values are quoted literals.
        ' GRN comes from its box, or from getGRN when the box is blank. Entry_On comes from the
        ' server's getdate(), and TotalChallanCash is always '0'.
        If ExistedRecordId = "" Then
            'Insert

            SaveSqlMaster = "INSERT INTO scm_ItemReceiveMaster " &
                                    "([CHALLAN_NUMBER]," &
                                "[SUPPLIER]," &
                                "[RECEIVE_DATE]," &
                                "[ORDER_REF_NUMBER]," &
                                "[RECEIVED_BY]," &
                                "[REMARKS]," &
                                "[ENTRY_BY]," &
                                "[TotalTradePrice]," &
                                "[TotalVAT]," &
                               "[LessDiscountAmount]," &
                                "[NetInvoiceAmount]," &
                                "[AdjustmentAmount]," &
                                "[TotalVATModified]," &
                                "[NetInvoiceAmountModified]," &
                                "[GRN]," &
                                "[Entry_On]," &
                                "[TotalChallanCash]," &
                                "[TotalSalePrice]," &
                                "[InvoiceType]," &
                                "[InvoiceDueDate]," &
                                "[WarehouseNo]," &
                                 "[BillNo]," &
                                  "[MasterInvoiceNo]," &
                                 "[GateEntryNo]," &
                                 "[Disc_TrackFair]," &
                                  "[Disc_Buffing]," &
                                   "[Disc_Milling]," &
                                    "[Disc_Shiving]," &
                                     "[Disc_Toggleing]," &
                                      "[Disc_Others]," &
                                       "[PurchaseOrderNo]," &
                                        "[RequisitionNo]," &
                                         "[MRRNo]," &
                                          "[VerifiedBy]," &
                                           "[ApprovedBy]," &
                                            "[Inc_Insurance]," &
                                             "[Inc_Transport]," &
                                              "[Inc_CNF]," &
                                               "[Inc_Freight]," &
                                                "[Inc_Rework]," &
                                                 "[Inc_LCCom]," &
                                                  "[Inc_Bank]," &
                                                   "[Inc_Custom]," &
                                                    "[Inc_Port]," &
                                                     "[Inc_Misc]," &
                                                      "[Charges]," &
                            "[PurchaseType]," &
                            "[LCNo]," &
                           "[ForeignCurrency],[ConversionRate]" &
                                ") VALUES ('" &
                                TextBoxInvoiceNumber.Text.Trim & "','" &
                                SupplierCode & "','" &
                               CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "','" &
                              TextBoxOrderNo.Text & "','" &
                             TextBoxReceivedBy.Text & "','" &
                                TextBoxRemarks.Text & "','" &
                                UserName & "','" &
                              Val(TextBoxTotalTradePrice.Text) & "','" &
                                 Val(TextBoxTotalVAT.Text) & "','" &
                                  Val(TextBoxLessDiscountAmount.Text) & "','" &
                                    Val(TextBoxNetInvoiceAmount.Text) & "','" &
                                    AdjustmentAmount & "','" &
                                    CDbl(TextBoxTotalVATModified.Text) & "','" &
                                    CDbl(TextBoxNetInvoiceAmountModified.Text) & "','" &
                                    IIf(TextBoxGRN.Text.Trim = "", getGRN(), TextBoxGRN.Text) & "',getdate(),'0','" &
                                Val(TextBoxTotalSalePrice.Text) & "','" &
                                ComboBoxInvoiceType.Text & "','" &
                                  DateTimePickerDueDate.Value.Date & "','" &
                                WarehouseNo & "','" &
                                 TextBoxBillNo.Text & "','" &
                                 TextBoxMasterInvoiceNo.Text & "','" &
                                TextBoxGateEntryNo.Text & "','" &
                                Val(TextBoxDisc_TrackFair.Text) & "','" &
                              Val(TextBoxDisc_Buffing.Text) & "','" &
                                Val(TextBoxDisc_Milling.Text) & "','" &
                                Val(TextBoxDisc_Shiving.Text) & "','" &
                                Val(TextBoxDisc_Toggleing.Text) & "','" &
                                Val(TextBoxDisc_Others.Text) & "','" &
                                      TextBoxPurchaseOrderNo.Text & "','" &
                                TextBoxRequisitionNo.Text & "','" &
                                TextBoxMRRNo.Text & "','" &
                                 TextBoxVerifiedBy.Text & "','" &
                                 TextBoxApprovedBy.Text & "','" &
                                 Val(TextBoxInc_Insurance.Text) & "','" &
                              Val(TextBoxInc_Transport.Text) & "','" &
                                Val(TextBoxInc_CNF.Text) & "','" &
                                Val(TextBoxInc_Freight.Text) & "','" &
                                Val(TextBoxInc_Rework.Text) & "','" &
                                 Val(TextBoxInc_LCCom.Text) & "','" &
                                Val(TextBoxInc_Bank.Text) & "','" &
                                   Val(TextBoxInc_Custom.Text) & "','" &
                                  Val(TextBoxInc_Port.Text) & "','" &
                                   Val(TextBoxInc_Misc.Text) & "','" &
                                   Val(TextBoxCharges.Text) & "','" &
                             ComboBoxPurchaseType.Text & "','" &
                            TextBoxLCNo.Text & "','" &
                            ComboBoxForeignCurrency.Text & "','" &
                                 Val(TextBoxConversionRate.Text) &
                           "');"
            ' Counts below 2 are treated as a grid holding only its new-entry row. The save ends
            ' there, before the confirmation, and the draft is kept.
            If DataGridView1.Rows.Count < 2 Then Exit Sub

            ' This question is the last exit before anything is written. Answering No leaves the
            ' draft and the stock untouched.
            If MessageBox.Show("Are you sure to parmanet save? In future you can not edit this.", belnelor,
                  MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
            Cursor = Cursors.WaitCursor

            ' The last grid row is taken to be the new-entry row and is skipped. For example,
            ' three items plus the new row give Count 4, so i runs from 0 to 2.
            For i As Integer = 0 To DataGridView1.Rows.Count - 2

                ' WarehouseNo "2" or "3" adds to that warehouse's stock columns. Anything else,
                ' including the "" that Load leaves for Central, adds to the plain columns. Val of
                ' an empty cell is 0, so a blank weight or size adds nothing.
                If WarehouseNo = "2" Then
                    SaveStockSql = "update scm_Items set ItemStockInHandWarehouse2 = coalesce(ItemStockInHandWarehouse2,0) +" & Val(DataGridView1.Item("Qty", i).Value) &
                                                       ",ItemStockInHandWeightWarehouse2 = coalesce(ItemStockInHandWeightWarehouse2,0) +" & Val(DataGridView1.Item("dgvWeight", i).Value) &
                                   ",ItemStockInHandSizeWarehouse2 = coalesce(ItemStockInHandSizeWarehouse2,0) +" & Val(DataGridView1.Item("dgvSize", i).Value) &
                                " Where ItemCode ='" & GridCellText("ProductCode", i) & "';"
                ElseIf WarehouseNo = "3" Then
                    ' Same update as for Warehouse 2, against the Warehouse3 columns.
                    SaveStockSql = "update scm_Items set ItemStockInHandWarehouse3 = coalesce(ItemStockInHandWarehouse3,0) +" & Val(DataGridView1.Item("Qty", i).Value) &
                                                       ",ItemStockInHandWeightWarehouse3 = coalesce(ItemStockInHandWeightWarehouse3,0) +" & Val(DataGridView1.Item("dgvWeight", i).Value) &
                                   ",ItemStockInHandSizeWarehouse3 = coalesce(ItemStockInHandSizeWarehouse3,0) +" & Val(DataGridView1.Item("dgvSize", i).Value) &
                                " Where ItemCode ='" & GridCellText("ProductCode", i) & "';"
                Else
                    ' With no warehouse number, the receipt goes into the plain columns, which
                    ' FillProductList also reads as PRODUCT_STOCK_IN_HAND.
                    SaveStockSql = "update scm_Items set ItemStockInHand = coalesce(ItemStockInHand,0) +" & Val(DataGridView1.Item("Qty", i).Value) &
                                                       ",ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) +" & Val(DataGridView1.Item("dgvWeight", i).Value) &
                                   ",ItemStockInHandSize = coalesce(ItemStockInHandSize,0) +" & Val(DataGridView1.Item("dgvSize", i).Value) &
                                " Where ItemCode ='" & GridCellText("ProductCode", i) & "';"
                End If

                ' SaveStockSql is rebuilt on each pass and appended right after its own line's
                ' insert, so every line carries exactly one stock update. RemainQuantity,
                ' RemainWeight and RemainSize start equal to the received amounts.
                SaveSqlDetail = SaveSqlDetail & "INSERT INTO [scm_ItemReceive](" &
                        "[PRODUCT_CODE]," &
                        "[CHALLAN_NUMBER]," &
                        "[SUPPLIER]," &
                        "[RECEIVE_DATE]," &
                        "[QUANTITY]," &
                        "[Weight]," &
                        "[Size]," &
                        "[PRICE]," &
                        "[VAT]," &
                        "[BATCH]," &
                        "[ExpireDate]," &
                        "[SLNo]," &
                        "[WarehouseNo]," &
                        "[RemainQuantity]," &
                        "[RemainWeight]," &
                        "[RemainSize]) VALUES('" &
                   GridCellText("ProductCode", i) & "','" _
                   & TextBoxInvoiceNumber.Text.Trim & "','" _
                   & SupplierCode & "','" _
                   & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "','" _
                   & Val(DataGridView1.Item("Qty", i).Value) & "','" _
                    & Val(DataGridView1.Item("dgvWeight", i).Value) & "','" _
                     & Val(DataGridView1.Item("dgvSize", i).Value) & "','" _
                  & GridCellText("UnitPrice", i) & "','" _
                  & GridCellText("UnitVAT", i) & "','" _
                  & GridCellText("Batch", i) & "','" _
                  & GridCellText("ExpireDate", i) & "','" _
                   & GridCellText("SN", i) & "','" _
                   & WarehouseNo & "','" _
                  & Val(DataGridView1.Item("Qty", i).Value) & "','" _
                  & Val(DataGridView1.Item("dgvWeight", i).Value) & "','" _
                   & Val(DataGridView1.Item("dgvSize", i).Value) _
                   & "');" & SaveStockSql
            Next
        Else
            ' A challan already saved as final for this supplier is never written again; the click
            ' just ends.
            Exit Sub
        End If


        ' The batch is plain SQL text with its values inlined, so no parameters are added.
        cmd.CommandType = CommandType.Text

        ' SaveSqlRemaining is always "" here. Because the draft deletions ride in the same batch,
        ' the drafts disappear only if every insert and update before them succeeds.
        cmd.CommandText = SaveSqlMaster & SaveSqlDetail & SaveSqlRemaining &
             "Delete from [scm_ItemReceiveDraft] where CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & SupplierCode & "';" &
             "Delete from [scm_ItemReceiveMasterDraft] where CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & SupplierCode & "';"


        ' The transaction covers the whole batch. A failed rollback is swallowed so that the
        ' original error is the one shown. The connection is closed on both the failure and the
        ' success path.
        Dim tran As OleDb.OleDbTransaction = Nothing
        Try
            Conn.Open()
            tran = Conn.BeginTransaction()
            cmd.Transaction = tran
            ' The rows-affected count is stored but no decision is based on it.
            NoOfRowsAffected = cmd.ExecuteNonQuery()
            tran.Commit()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If tran IsNot Nothing Then
                Try
                    tran.Rollback()
                Catch
                End Try
            End If
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        Me.Cursor = Cursors.Default

        ' Only the date, the time and the status label are reset here; the grid and the other
        ' header fields keep their values.
        DateTimePickerDeliveryDate.Value = Now()
        DateTimePickerDeliveryTime.Value = Now()
        LabelSaveAs.Text = "Final"
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ComboBoxSupplier.Focus()

        ' The item list is refilled after the save.
        FillProductList()
    End Sub
    ''' <summary>
    ''' Fills the supplier and item lists, and takes the warehouse number from the receive point
    ''' Main sets ("Warehouse 2" gives "2"; Central stays "").
    ''' </summary>
    Private Sub scm_ItemReceive_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Loads every party into a table in the shared DataSet, and PopulateComboV2 puts the names
        ' into the supplier combo.
        SqlText = "SELECT PARTY_CODE, PARTY_NAME FROM PARTY"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        ' The old rows are cleared first so that filling the table again doesn't add to what an
        ' earlier fill left.
        If ds.Tables("ItemReceiveSupplier") IsNot Nothing Then ds.Tables("ItemReceiveSupplier").Clear()
        da.Fill(ds, "ItemReceiveSupplier")
        PopulateComboV2(ComboBoxSupplier, ds.Tables("ItemReceiveSupplier"), "PARTY_NAME", "PARTY_CODE")
        ' "Warehouse " is ten characters, so Substring(10) is the digit. The # pattern matches a
        ' single digit only: "Warehouse 12" fails and leaves WarehouseNo unchanged.
        If TextBoxReceiveAt.Text Like "Warehouse #" Then WarehouseNo = TextBoxReceiveAt.Text.Substring(10)
        FillProductList()
    End Sub

    ''' <summary>
    ''' Marks the form as shown, which enables the supplier handler's lookups.
    ''' </summary>
    Private Sub scm_ItemReceive_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        frmshown = 1
    End Sub
    ''' <summary>
    ''' Null cells become "" through &amp; "", and quotes are doubled so the text can sit inside a
    ''' SQL literal.
    ''' </summary>
    Private Function GridCellText(ByVal columnName As String, ByVal rowIndex As Integer) As String
        Dim text As String = DataGridView1.Item(columnName, rowIndex).Value & ""
        Return text.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Builds yyMM followed by five digits, one above the highest five-digit GRN ending this month,
    ''' judged by Entry_On. If this month's highest ends in 00042 the result ends in 00043; the
    ''' first GRN of a month ends in 00001.
    ''' </summary>
    Private Function getGRN() As String
        Return GetSingleData("scm_ItemReceiveMaster", "GRNNo", "select right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000000' + cast(coalesce(max(cast(right(GRN,5) as Numeric(18,0))),0)+1 as varchar(5)),5) as GRNNo " &
" from scm_ItemReceiveMaster where year(Entry_ON)=year(getDate()) and month(Entry_On)=month(getDate())")
    End Function
    ''' <summary>
    ''' Loads the active scm items into RECEIVINGPRODUCT and the name combo, under the product
    ''' column names the grid code reads, as StockOutProductTransfer does for products.
    ''' </summary>
    Public Sub FillProductList()
        ' Only items with ItemActive=1 are listed. The stock shown is always the plain columns,
        ' whatever the warehouse.
        SqlText = "select ItemCode as Product_Code, ItemName as Product_Name, ItemThickness, ItemCategory, ItemGrade, ItemStockInHand as PRODUCT_STOCK_IN_HAND, ItemUnitCost as PRODUCT_UNIT_COST, ItemUnitVatP as PRODUCT_VAT, ItemSalesPrice as PRODUCT_SALES_PRICE from scm_Items Where ItemActive=1"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        ' Cleared before refilling so that repeated calls don't pile up rows.
        If Not ds.Tables("RECEIVINGPRODUCT") Is Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
    End Sub

    ''' <summary>
    ''' True, with a message and the focus or selection on the first problem, when the receipt
    ''' can't be saved, as scm_DepartmentItemReceive checks it.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' The header is checked first, in a fixed order: supplier, then a numeric changed VAT,
        ' then an invoice number, which is required only when the grid has a line besides the new
        ' row.
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Provide Supplier Name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ComboBoxSupplier.Focus()
            Return True
        ElseIf Not IsNumeric(TextBoxTotalVATModified.Text) Then
            MessageBox.Show("Provide Numeric value", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxTotalVATModified.Focus()
            Return True
        ElseIf DataGridView1.Rows.Count > 1 And TextBoxInvoiceNumber.Text = "" Then
            MessageBox.Show("Provide Invoice Number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxInvoiceNumber.Focus()
            Return True
        End If
        ' Commas are stripped and written back to the grid before the checks. This way "1,250"
        ' passes IsNumeric and the later Val reads 1250 rather than 1.
        For i As Integer = 0 To DataGridView1.Rows.Count - 2
            Dim Problem As String = ""
            For Each Column As String In {"Qty", "UnitPrice", "UnitVAT"}
                DataGridView1.Item(Column, i).Value = Replace(CStr(DataGridView1.Item(Column, i).Value), ",", "")
            Next
            ' A Nothing value compares equal to "" in Visual Basic, so an empty code cell also
            ' fails here. Checking stops at the first bad line, which is selected.
            If DataGridView1.Item("ProductCode", i).Value = "" Then
                Problem = "Select Product"
            ElseIf Not IsNumeric(DataGridView1.Item("Qty", i).Value) Then
                Problem = "Provide valid quantity"
            ElseIf Not IsNumeric(DataGridView1.Item("UnitPrice", i).Value) Then
                Problem = "Provide unit price"
            ElseIf Not IsNumeric(DataGridView1.Item("UnitVAT", i).Value) Then
                Problem = "Provide Unit VAT"
            End If
            If Problem <> "" Then
                MessageBox.Show(Problem, belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                DataGridView1.Rows(i).Selected = True
                Return True
            End If
        Next
        ' No problem was found on any line, so the save may go ahead.
        Return False
    End Function

    ''' <summary>
    ''' Resets the running totals and the header fields; callers clear the grid themselves.
    ''' </summary>
    Private Sub clearValues()
        ' These running totals feed showCurrentState and the master insert, so they must be zeroed
        ' along with the boxes.
        PreviousOutstandingAmount = 0 : TotalOutstandingAmount = 0 : TotalTradePrice = 0 : TotalInventorySalePrice = 0
        TotalVAT = 0 : NetInvoiceAmount = 0 : AdjustmentAmount = 0 : LessDiscountAmount = 0 : Charges = 0
        TextBoxOrderNo.Text = ""
        TextBoxGRN.Text = ""
        TextBoxRemarks.Text = ""
        TextBoxMasterInvoiceNo.Text = ""
        ' The number 0 is stored as the text "0", keeping the discount box numeric for the Val
        ' read at save.
        TextBoxLessDiscountAmount.Text = 0
    End Sub
End Class
