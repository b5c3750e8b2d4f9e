Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class StockInProductReceiveMulty
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Final save. It recalculates and validates the form, then insists that a draft already exists
    ''' for this invoice number and supplier. It refuses silently when a final master row already
    ''' exists. Otherwise it builds one SQL batch and runs it in a single transaction: master
    ''' insert, each item's detail insert and stock increase, a history procedure call per item, and
    ''' finally deletion of the draft rows.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        'Before Save. checking  is this inventory as draft or final save is needed.
        'Final saving will save amount and commit changes in  Inventory Stock.
        Dim AffectedRows As Integer
        ' The final batch joins these three strings in this order, then the two draft deletes. So
        ' the master row goes in before its detail rows, and the history procedure calls run after
        ' every stock update.
        Dim SQL_Receive_Draft As String = ""
        Dim SQL_Product_REceive As String = ""
        Dim SQL_Insert_History As String = ""
        ' The command starts with whatever SqlText holds now, but its CommandText is replaced with
        ' the assembled batch before it runs.
        Dim SQL_Main As New OleDbCommand(SqlText, Conn)
        Dim Entry_On As String = ""
        ' The form shows the supplier by name, but every table here keys on the party code. Each
        ' draft, master and delete statement below matches on this code together with the trimmed
        ' invoice number.
        Dim Party_Code As String = GetSingleData("Party", "PARTY_CODE", "Select top 1 PARTY_CODE from Party where PARTY_NAME=N'" & QuoteLiteral(ComboBoxSupplier.Text) & "'")
        ' The starting value is overwritten by the draft lookup before it is ever read.
        Dim Party_DraftField As String = "Entry_On"
        Dim ServerDateCurrent As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")
        Dim IntVal As Integer = 0

        'All selected row's amount will calculate here and keep in Gloales variables
        VatModification()
        SingleQuoteReplace(Me)

        'Checking Fundamental fields and other values 
        If NotValidData() = True Then
            ' NotValidData has already shown its message and focused the offending control, so
            ' this just leaves.
            Exit Sub
        End If

        'Check, if no existing record in Draft table then draft table selected for valid child 
        Party_DraftField = GetSingleData("STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & Party_Code & "'")
        ' An empty result means no master draft row matches this invoice and supplier. A final
        ' save can only be built from a saved draft, so the user is sent to the draft button.
        If Party_DraftField = "" Then
            MessageBox.Show("Before final save you need to save as draft.")
            ButtonSaveDraft.Focus()
            Exit Sub
        End If

        ' Entry_On receives the master row's timestamp as text (style 121). It stays empty when
        ' the invoice number is blank or no final row exists yet.
        If Not TextBoxInvoiceNumber.Text.Trim = "" Then
            Entry_On = GetSingleData("STOCK_IN_PRODUCT_RECEIVE_MASTER", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from STOCK_IN_PRODUCT_RECEIVE_MASTER WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & Party_Code & "'")
        End If
        ' Only a not-yet-final invoice is processed. The GRN box gets a new number from getGRN
        ' when blank. IIf evaluates both its arguments, so getGRN's query runs in the insert even
        ' when the box is filled, but only the box value is used.
        If Entry_On = "" Then
            'Taking GRN and processing with GRN
            TextBoxGRN.Text = IIf(TextBoxGRN.Text.Trim = "", getGRN(), TextBoxGRN.Text)

            ' Updating master table
            SQL_Receive_Draft = "INSERT INTO STOCK_IN_PRODUCT_RECEIVE_MASTER ([CHALLAN_NUMBER],[SUPPLIER],[RECEIVE_DATE],[ORDER_REF_NUMBER],[RECEIVED_BY],[REMARKS],[ENTRY_BY],[TotalTradePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[GRN],[Entry_On],[TotalChallanCash],[TotalSalePrice],[InvoiceType],[InvoiceDueDate],[MasterInvoiceNo]) VALUES ('" & TextBoxInvoiceNumber.Text.Trim & "','" & Party_Code & "','" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "',N'" & TextBoxOrderNo.Text & "',N'" & TextBoxReceivedBy.Text & "',N'" & TextBoxRemarks.Text & "',N'" & UserName & "','" & TotalTradePrice & "','" & TotalVAT & "','" & LessDiscountAmount & "','" & NetInvoiceAmount & "','" & AdjustmentAmount & "','" & CDbl(TextBoxTotalVATModified.Text) & "','" & Math.Round(CDbl(TextBoxNetInvoiceAmountModified.Text), 2) & "','" & IIf(TextBoxGRN.Text.Trim = "", getGRN(), TextBoxGRN.Text) & "',getdate(),'" & Val(TextBoxChallanCashReceive.Text) & "','" & Math.Round(TotalInventorySalePrice, 2) & "','" & ComboBoxInvoiceType.Text & "','" & DateTimePickerDueDate.Value.Date & "','" & TextBoxMasterInvoiceNo.Text & "');"

            'Checking, if there is any item or not
            If DataGridView1.Rows.Count < 2 Then Exit Sub

            'Final Save confirmation
            If MessageBox.Show("Are you sure to parmanet save? In future you can not edit this.", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then Exit Sub

            ' Each exit path after this point restores the cursor and sends frmWait back.
            Cursor = Cursors.WaitCursor
            frmWait.BringToFront()

            'Multiline code creating, all multiline appended with SQL_Product_receive_Draft
            Dim MyUnitPriceIncludingVat As Double = 0

            ' Rows.Count - 2 skips the grid's last row, as NotValidData does. Each item row adds a
            ' detail insert, an increase of PRODUCT_STOCK_IN_HAND by Qty, and a
            ' spInventoryStockRemain call. That call uses batch "1" for an empty Batch and only
            ' the first 10 characters of UserName.
            For i As Integer = 0 To DataGridView1.Rows.Count - 2
                ' UnitVAT is divided by Qty to give VAT per unit, which is added to the unit price
                ' before the discount share is removed. Example: price 100, VAT 30, Qty 10 gives
                ' 103; a 5% discount share then gives 97.85.
                MyUnitPriceIncludingVat = Val(NetUnitCost(Val(DataGridView1.Item("UnitPrice", i).Value) + (Val(DataGridView1.Item("UnitVAT", i).Value) / Val(DataGridView1.Item("Qty", i).Value))))
                ' Written as Not >= 0 so that a NaN cost, as well as a negative one, is stored as
                ' 0.
                If Not MyUnitPriceIncludingVat >= 0 Then
                    MyUnitPriceIncludingVat = 0
                End If
                'Insert in axilary table
                SQL_Product_REceive = SQL_Product_REceive & "INSERT INTO [STOCK_IN_PRODUCT_RECEIVE]([PRODUCT_CODE],[CHALLAN_NUMBER],[SUPPLIER],[RECEIVE_DATE],[QUANTITY],[PRICE],[VAT],[BATCH],[ExpireDate],[SLNo],[UnitSalePrice],[AutoVat],[NetUnitCost],[AutoBatch]) VALUES('" & QuoteLiteral(DataGridView1.Item("ProductCode", i).Value) & "','" & TextBoxInvoiceNumber.Text.Trim & "','" & Party_Code & "','" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "','" & DataGridView1.Item("Qty", i).Value & "','" & DataGridView1.Item("UnitPrice", i).Value & "','" & DataGridView1.Item("UnitVAT", i).Value & "','" & QuoteLiteral(DataGridView1.Item("Batch", i).Value) & "','" & Date.ParseExact(DataGridView1.Item("ExpireDate", i).Value, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture) & "','" & QuoteLiteral(DataGridView1.Item("SN", i).Value) & "','" & Math.Round(DataGridView1.Item("UnitSalePrice", i).Value, 2) & "','" & QuoteLiteral(DataGridView1.Item("AutoVat", i).Value) & "','" & Math.Round(Val(MyUnitPriceIncludingVat), 2) & "','" & QuoteLiteral(DataGridView1.Item("AutoBatch", i).Value) & "');" _
                                            & "update Product set PRODUCT_STOCK_IN_HAND = PRODUCT_STOCK_IN_HAND +" & DataGridView1.Item("Qty", i).Value & " Where PRODUCT_CODE ='" & QuoteLiteral(DataGridView1.Item("ProductCode", i).Value) & "';"
                'Append With SQL_Main 
                SQL_Insert_History = SQL_Insert_History & " Exec spInventoryStockRemain @TransactionType='Receive',@ItemCode='" & QuoteLiteral(DataGridView1.Item("ProductCode", i).Value) & "',@qty='" & Val(DataGridView1.Item("Qty", i).Value) & "',@ReceiveDate='" & CDate(DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "',@CostPrice='" & Val(MyUnitPriceIncludingVat) & "',@ExpireDate='" & Date.ParseExact(DataGridView1.Item("ExpireDate", i).Value, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture) & "',@Batch='" & QuoteLiteral(IIf(DataGridView1.Item("Batch", i).Value = "", "1", DataGridView1.Item("Batch", i).Value)) & "',@ReceiveType='R', @EntryBy='" & Mid(UserName, 1, 10) & "';"
            Next
        Else
            ' The invoice is already final; nothing is built or executed and no message is shown.
            Exit Sub
        End If

        'Starting executing SQL of Draft, Axilary table,Master table and inventory item update
        SQL_Main.CommandType = CommandType.Text
        ' Everything, including the draft deletes, is one command text. If any statement fails,
        ' the rollback also keeps the draft, so the user can retry from it.
        SqlText = SQL_Receive_Draft & SQL_Product_REceive & SQL_Insert_History & "Delete from [STOCK_IN_PRODUCT_RECEIVE_DRAFT] where CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & Party_Code & "';" & "Delete from [STOCK_IN_PRODUCT_RECEIVE_MASTER_DRAFT] where CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim & "' and SUPPLIER='" & Party_Code & "';"
        ' SqlText is reused for the connection string just below, so the command text must be
        ' copied here first.
        SQL_Main.CommandText = SqlText

        'Opening connection and set CommandTimeOut Zero for non stopping
        SqlText = "Server=" & ServiceName & ";Database=" & DatabaseName & ";User Id=YOUR_DB_USER;Password=YOUR_DB_PASSWORD;"
        ' Nothing has run against the database yet, so a failure here only resets the UI and
        ' stops.
        If CloseAllOtherConnections(SqlText, "AlnoLia") = False Then
            MessageBox.Show("There is an technical problem, please contact with Belnelor support team.", belnelor)
            Cursor = Cursors.Default
            frmWait.SendToBack()
            Exit Sub
        End If
        Conn.Open()
        Try
            ' Zero removes the time limit; the batch grows with every item row.
            SQL_Main.CommandTimeout = 0
            ' The command is bound to the transaction, so the whole batch commits together or not
            ' at all.
            SQL_Main.Transaction = Conn.BeginTransaction()
            AffectedRows = SQL_Main.ExecuteNonQuery()
            SQL_Main.Transaction.Commit()
        Catch ex As Exception
            Cursor = Cursors.Default
            frmWait.SendToBack()
            MessageBox.Show(ex.Message)
            ' Transaction is Nothing only if BeginTransaction itself failed, in which case there
            ' is nothing to roll back.
            If SQL_Main.Transaction IsNot Nothing Then SQL_Main.Transaction.Rollback()
            Conn.Close()
            Exit Sub
        End Try

        Conn.Close()

        'Reset after final save
        Cursor = Cursors.Default
        ' After a successful save, only the date pickers and the status label are reset. The grid
        ' and invoice fields keep the saved values.
        frmWait.SendToBack()
        DateTimePickerDeliveryDate.Value = Now
        DateTimePickerDeliveryTime.Value = Now
        LabelSaveAs.Text = "Final"
        ComboBoxSupplier.Focus()
    End Sub
    ''' <summary>
    ''' Spreads the invoice-level discount over each unit cost. It takes the discount as a
    ''' percentage of total trade price plus total VAT, read from the text boxes with commas
    ''' stripped, and removes that percentage from UnitCost.
    ''' </summary>
    Private Function NetUnitCost(ByVal UnitCost As Double) As Double
        'Net Unit Cost = commercial Invoice cost – Cash Discount cost – Volume Discount cost
        Try
            ' Worked example: discount 50, trade 900, VAT 100 gives 50*100/1000 = 5, so a unit
            ' cost of 103 becomes 103 - 103*5*0.01 = 97.85. A zero total with zero discount yields
            ' NaN, which callers turn into 0.
            NetUnitCost = UnitCost - (UnitCost * ((CDbl(Val(TextBoxLessDiscountAmount.Text.Replace(",", ""))) * 100) / (CDbl(Val((CDbl(TextBoxTotalTradePrice.Text.Replace(",", ""))) + CDbl(Val(TextBoxTotalVAT.Text.Replace(",", "")))))))) * 0.01
            Return NetUnitCost
        Catch ex As Exception
            ' A non-numeric total trade price makes CDbl throw. The message is shown and 0 is
            ' returned, which the callers store as the net cost.
            MessageBox.Show(ex.Message)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a '...' SQL literal. Convert.ToString turns
    ''' Nothing and DBNull into an empty string.
    ''' </summary>
    Private Shared Function QuoteLiteral(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
    Private Function getGRN() As String
        ' Builds the GRN as two-digit year, two-digit month, then a five-digit sequence from this
        ' month's final receipts. Example: 41 receipts so far give count+1 = 42, padded to 00042.
        Return GetSingleData("STOCK_IN_PRODUCT_RECEIVE_MASTER", "GRNNo", "select right(cast(year(getdate()) as char(4)),2)+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000000' + cast(count(challan_Number)+1 as varchar(5)),5) as GRNNo  from STOCK_IN_PRODUCT_RECEIVE_MASTER where year(Entry_ON)=year(getDate()) and month(Entry_On)=month(getDate())")
    End Function
    ''' <summary>
    ''' Returns True at the first failed check, after showing a message and focusing the control or
    ''' selecting the grid row. The checks run in a fixed order, so a user fixes one problem per
    ''' attempt.
    ''' </summary>
    Private Function NotValidData() As Boolean
        NotValidData = False
        'Checking Required field
        If ComboBoxSupplier.Text = "" Then
            MessageBox.Show("Provide Supplier Name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxSupplier.Focus()
            Exit Function
        End If

        ' Both save methods pass this text to CDbl, so it has to be numeric before any SQL is
        ' built.
        If Not IsNumeric(TextBoxTotalVATModified.Text) Then
            MessageBox.Show("Provide Numeric value", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxTotalVATModified.Focus()
            Exit Function
        End If

        ' An invoice number is required only when there are item rows. Without items, an
        ' adjustment amount is required instead.
        If DataGridView1.Rows.Count > 1 And TextBoxInvoiceNumber.Text = "" Then
            MessageBox.Show("Provide Invoice Number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxInvoiceNumber.Focus()
            Exit Function
        End If

        If DataGridView1.Rows.Count < 2 And TextBoxAdjustmentAmount.Text = "" Then
            MessageBox.Show("Provide Adjustment Amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxAdjustmentAmount.Focus()
            Exit Function
        End If

        'Check valid Gridview value other wise return
        If DataGridView1.Rows.Count > 1 Then
            ' The cleaning steps below write the comma-free values back into the grid cells, so
            ' the SQL built afterwards uses them. For example, Qty "1,200" becomes "1200".
            For i = 0 To DataGridView1.Rows.Count - 2
                ' An unset cell is Nothing, which VB compares as equal to "", so a never-filled
                ' product cell fails here too.
                If DataGridView1.Item("ProductCode", i).Value = "" Then
                    MessageBox.Show("Select Product", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(i).Selected = True
                    Exit Function
                End If

                ' Only emptiness is checked; both save methods later parse this text as
                ' dd/MM/yyyy.
                If DataGridView1.Item("ExpireDate", i).Value = "" Then
                    MessageBox.Show("Provide Proper Expire Date", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(i).Selected = True
                    Exit Function
                End If

                DataGridView1.Item("Qty", i).Value = Replace(DataGridView1.Item("Qty", i).Value, ",", "")
                If Not IsNumeric(DataGridView1.Item("Qty", i).Value) Then
                    MessageBox.Show("Provide valid quantity", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(i).Selected = True
                    Exit Function
                End If

                DataGridView1.Item("UnitPrice", i).Value = Replace(DataGridView1.Item("UnitPrice", i).Value, ",", "")
                If Not IsNumeric(DataGridView1.Item("UnitPrice", i).Value) Then
                    MessageBox.Show("Provide unit price", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(i).Selected = True
                    Exit Function
                End If

                DataGridView1.Item("UnitVAT", i).Value = Replace(DataGridView1.Item("UnitVAT", i).Value, ",", "")
                If Not IsNumeric(DataGridView1.Item("UnitVAT", i).Value) Then
                    MessageBox.Show("Provide Unit VAT", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(i).Selected = True
                    Exit Function
                End If
                ' Val turns an empty or non-numeric total into 0. A row whose total sale price is
                ' below its total trade price is rejected.
                If Val(DataGridView1.Item("TotalSalePrice", i).Value) < Val(DataGridView1.Item("TotalPrice", i).Value) Then
                    MessageBox.Show("Sales price is less than trade price", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(i).Selected = True
                    Exit Function
                End If
            Next
        End If
        If ComboBoxInvoiceType.Text = "" Then
            MessageBox.Show("Provide Invoice Type", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxInvoiceType.Focus()
            Exit Function
        End If
        If TextBoxMasterInvoiceNo.Text <> "" Then
            ' The master invoice is looked up by invoice number alone, and the supplier name
            ' stored with it must equal the selected supplier. A number with no master row returns
            ' empty and is rejected as well.
            If GetSingleData("STOCK_IN_PRODUCT_RECEIVE_MASTER", "SupplierName", "Select top 1 SUPPLIER, (select PARTY_NAME from PARTY Where PARTY_CODE=SUPPLIER) as SupplierName From STOCK_IN_PRODUCT_RECEIVE_MASTER Where CHALLAN_NUMBER='" & TextBoxMasterInvoiceNo.Text & "'") <> ComboBoxSupplier.Text.Trim Then
                MessageBox.Show("Wrong Master Invoice.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                NotValidData = True
                TextBoxMasterInvoiceNo.Focus()
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Setting the invoice number, whether typed, cleared or filled by a search handler, wipes the
    ''' form and grid. ShowExistingRecord then runs for the new number; typing triggers this on
    ''' every keystroke.
    ''' </summary>
    Private Sub TextBoxInvoiceNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxInvoiceNumber.TextChanged
        clearValues()
        DataGridView1.Rows.Clear()
        DateTimePickerDeliveryDate.Value = Now

        TextBoxReceivedBy.Text = UserName

        ShowExistingRecord()
    End Sub
    ''' <summary>
    ''' The server of the program's connection, for the connection string the final save builds.
    ''' </summary>
    Dim ServiceName As String = Conn.DataSource

    ''' <summary>
    ''' Empties the pool of connections the program (ApplicationName) keeps to the server of
    ''' ConnectionString, so the long final save does not wait behind a pooled connection's
    ''' locks. False when that fails.
    ''' </summary>
    Private Function CloseAllOtherConnections(ByVal ConnectionString As String, ByVal ApplicationName As String) As Boolean
        Try
            ' The new SqlConnection is never opened; it only identifies which pool to clear.
            SqlClient.SqlConnection.ClearPool(New SqlClient.SqlConnection(ConnectionString & "Application Name=" & ApplicationName & ";"))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
