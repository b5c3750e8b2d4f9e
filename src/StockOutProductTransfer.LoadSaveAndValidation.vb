' Handles a stock transfer form's loading, saving and validation. On load it fills the source
' branch from the first Company row and locks it, then fills the destination branch list and the
' product, requisition and display lists. Saving first runs NotValidData and refuses a requisition
' number that already exists in the transfer master table. It then builds one SQL batch, adding
' positional ? parameters in exactly the order their placeholders appear, and runs it in a
' transaction through the shared data adapter to read back the new challan number. After a
' successful save the form is reset and, if auto-send is checked, the data file is written and
' mailed.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class StockOutProductTransfer
    Inherits System.Windows.Forms.Form

    Private Sub StockOutProductTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        WindowState = FormWindowState.Maximized

        ' All tables of the shared DataSet are dropped first, so the per-table Clear checks below
        ' only take effect when the same tables are refilled later on this form.
        ds.Tables.Clear()
        ' Only the first Company row's branch is offered, and the combo is then disabled so the
        ' source branch cannot be changed from the form.
        SqlText = "select top 1 Company_Branch from Company"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("Company_Branch") IsNot Nothing Then ds.Tables("Company_Branch").Clear()
        da.Fill(ds, "Company_Branch")
        PopulateComboV2(ComboBoxTransferFrom, ds.Tables("Company_Branch"), "Company_Branch", "Company_Branch")
        ComboBoxTransferFrom.Enabled = False

        ComboBoxProductName.Width = DataGridView1.Columns.Item("dgvProductName").Width

        TextBoxTransferBy.Text = UserName

        ' The union adds an empty title so the destination can start blank; NotValidData rejects a
        ' blank destination at save time.
        SqlText = "select '' as BRANCH_TITLE Union select BRANCH_TITLE from Branches"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If ds.Tables("BranchesList") IsNot Nothing Then ds.Tables("BranchesList").Clear()
        da.Fill(ds, "BranchesList")
        PopulateComboV2(ComboBoxTransferTo, ds.Tables("BranchesList"), "BRANCH_TITLE", "BRANCH_TITLE")

        FillProductList()
        LoadRequisitionList()
        DisplayData()
        ' This is the default path of the data file that CreateDataFile writes and
        ' Send_File_Transfer_EMail attaches after a save with auto-send.
        TextBoxFile.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\DataFile.xml"
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim StockMasterSQL = ""
        Dim CheckRequisitionNo = ""
        Dim StockChildSQL = ""
        Dim TransferCmd As New OleDb.OleDbCommand()
        DataGridView1.Focus()
        If NotValidData() = True Then Exit Sub
        ' The requisition number is looked up in the transfer master; a non-empty
        ' CheckRequisitionNo means it was already transferred, and the Else branch below refuses
        ' the save.
        If TextBoxRequisitionNo.Text.Trim <> "" Then
            Dim RequisitionCmd As New OleDb.OleDbCommand("select RequisitionNumber from STOCK_OUT_PRODUCT_TRANSFER_MASTER WHERE RequisitionNumber=?", Conn)
            RequisitionCmd.Parameters.AddWithValue("@RequisitionNumber", TextBoxRequisitionNo.Text.Trim)
            da.SelectCommand = RequisitionCmd
            If ds.Tables("CheckRequisitionNo") IsNot Nothing Then ds.Tables("CheckRequisitionNo").Clear()
            da.Fill(ds, "CheckRequisitionNo")
            If ds.Tables("CheckRequisitionNo").Rows.Count > 0 Then
                CheckRequisitionNo = ParameterText(ds.Tables("CheckRequisitionNo").Rows(0).Item(0))
            End If
        End If
        If CheckRequisitionNo = "" Then
            ' This marks the requisition as transferred. Its three parameters are added first
            ' because its placeholders come first in the batch.
            If TextBoxRequisitionNo.Text <> "" Then
                StockMasterSQL = "UPDATE AlnoLia.dbo.InventoryRequisitionMasterDepartment set IsTransfered=1, TransferBy=?, TransferOn=getdate() Where RequisitionNumber=? and RequisitionFrom=?;"
                TransferCmd.Parameters.AddWithValue("@TransferBy", ParameterText(UserName))
                TransferCmd.Parameters.AddWithValue("@RequisitionNumber", TextBoxRequisitionNo.Text)
                TransferCmd.Parameters.AddWithValue("@RequisitionFrom", ComboBoxTransferTo.Text)
            End If

            ' @ChallanNo is a T-SQL variable declared inside the batch, not an OleDb parameter, so
            ' every later INSERT can reuse it. Its value is the four-digit year, then the
            ' two-digit month, then (rows entered this month + 1) padded to five digits. For
            ' example, in month 3 with 41 rows already entered, the value ends in '03' then
            ' '00042'.
            StockMasterSQL = StockMasterSQL & "Declare @ChallanNo as varchar(20)=(select cast(year(getdate()) as char(4))+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000000' + cast(count(CHALLAN_NUMBER)+1 as varchar(5)),5) as ChallanNo from STOCK_OUT_PRODUCT_TRANSFER_MASTER where year(Entry_On)=year(getDate()) and month(Entry_On)=month(getDate()));" & "INSERT INTO STOCK_OUT_PRODUCT_TRANSFER_MASTER ([CHALLAN_NUMBER],[TRANSFER_TO],[TRANSFER_DATE],[RequisitionNumber],[TRANSFER_BY],[REMARKS],[ENTRY_BY],[TotalPrice],[TRANSFER_FROM],[REF_NUMBER],[TotalCostPrice]) VALUES (@ChallanNo,?,?,?,?,?,?,?,?,?,?);"
            ' OleDb binds ? placeholders by position and ignores these names, so these ten Adds
            ' must stay in the column order of the VALUES list above.
            TransferCmd.Parameters.AddWithValue("@TransferTo", ComboBoxTransferTo.Text)
            ' The date part of one picker and the time part of the other are joined into a single
            ' date-time string.
            TransferCmd.Parameters.AddWithValue("@TransferDate", CStr(CDate(DateTimePickerTransferDate.Value.Date & " " & DateTimePickerTransferTime.Value.ToLongTimeString())))
            TransferCmd.Parameters.AddWithValue("@RequisitionNumber", TextBoxRequisitionNo.Text)
            TransferCmd.Parameters.AddWithValue("@TransferBy", TextBoxTransferBy.Text)
            TransferCmd.Parameters.AddWithValue("@Remarks", TextBoxRemarks.Text)
            TransferCmd.Parameters.AddWithValue("@EntryBy", ParameterText(UserName))
            TransferCmd.Parameters.AddWithValue("@TotalPrice", CStr(Val(TextBoxTotalSalesPrice.Text)))
            TransferCmd.Parameters.AddWithValue("@TransferFrom", ComboBoxTransferFrom.Text)
            TransferCmd.Parameters.AddWithValue("@RefNumber", TextBoxREF_NUMBER.Text)
            TransferCmd.Parameters.AddWithValue("@TotalCostPrice", CStr(Val(TextBoxTotalCostPrice.Text)))
            ' The confirmation comes after the master parameters are added but before any row SQL
            ' is built; answering No leaves without touching the database.
            Dim result As DialogResult = MessageBox.Show("Are you sure to transfer?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If result = DialogResult.No Then
                Exit Sub
            End If
            Dim StockBatchSQL = ""
            Dim StockBatchQuantitySQL = ""
            Dim StockBatchReceiveDateSQL = ""
            For rowCount = 0 To DataGridView1.Rows.Count - 1
                ' Rows with an empty ProductCode are skipped, so they add neither SQL nor
                ' parameters.
                If DataGridView1.Item("ProductCode", rowCount).Value <> "" Then
                    ' Each row adds one detail INSERT with eight placeholders and one
                    ' stock-in-hand decrement with two, matching the ten Adds that follow in the
                    ' same order.
                    StockChildSQL = StockChildSQL & "INSERT INTO [STOCK_OUT_PRODUCT_TRANSFER]([CHALLAN_NUMBER],[PRODUCT_CODE],[QUANTITY],[PRICE],[VAT],[BATCH],[ExpireDate],[UNIT_COST],[ReceiveDate]) VALUES(@ChallanNo,?,?,?,?,?,?,?,?);Update Product set PRODUCT_STOCK_IN_HAND = PRODUCT_STOCK_IN_HAND - ? Where PRODUCT_CODE =?;"
                    TransferCmd.Parameters.AddWithValue("@ProductCode", ParameterText(DataGridView1.Item("ProductCode", rowCount).Value))
                    TransferCmd.Parameters.AddWithValue("@Quantity", ParameterText(DataGridView1.Item("Qty", rowCount).Value))
                    TransferCmd.Parameters.AddWithValue("@Price", ParameterText(DataGridView1.Item("UnitSalePrice", rowCount).Value))
                    TransferCmd.Parameters.AddWithValue("@Vat", ParameterText(DataGridView1.Item("UnitVAT", rowCount).Value))
                    TransferCmd.Parameters.AddWithValue("@Batch", ParameterText(DataGridView1.Item("Batch", rowCount).Value))
                    TransferCmd.Parameters.AddWithValue("@ExpireDate", ParameterText(DataGridView1.Item("ExpireDate", rowCount).Value))
                    TransferCmd.Parameters.AddWithValue("@UnitCost", ParameterText(DataGridView1.Item("UnitPrice", rowCount).Value))
                    TransferCmd.Parameters.AddWithValue("@ReceiveDate", ParameterText(DataGridView1.Item("BatchReceiveDate", rowCount).Value))
                    TransferCmd.Parameters.AddWithValue("@StockQuantity", Val(ParameterText(DataGridView1.Item("Qty", rowCount).Value)))
                    TransferCmd.Parameters.AddWithValue("@ProductCode", ParameterText(DataGridView1.Item("ProductCode", rowCount).Value))
                    StockBatchSQL = DataGridView1.Item("Batch", rowCount).Value
                    StockBatchQuantitySQL = DataGridView1.Item("BatchQuantity", rowCount).Value
                    StockBatchReceiveDateSQL = DataGridView1.Item("BatchReceiveDate", rowCount).Value

                    ' With no batch quantity list, a single stock procedure call uses the row's
                    ' whole Qty and its ReceiveDate column.
                    If StockBatchQuantitySQL = "" Then
                        StockChildSQL = StockChildSQL & "Exec spInventoryStockRemain @TransactionType='sale',@ItemCode=?,@qty=?,@ReceiveDate=?,@CostPrice=?,@ExpireDate=?,@Batch='',@ReceiveType='SR', @EntryBy=?, @ManualBatch=?;"
                        TransferCmd.Parameters.AddWithValue("@ItemCode", ParameterText(DataGridView1.Item("ProductCode", rowCount).Value))
                        TransferCmd.Parameters.AddWithValue("@qty", ParameterText(DataGridView1.Item("Qty", rowCount).Value))
                        TransferCmd.Parameters.AddWithValue("@ReceiveDate", ParameterText(DataGridView1.Item("ReceiveDate", rowCount).Value))
                        TransferCmd.Parameters.AddWithValue("@CostPrice", ParameterText(DataGridView1.Item("UnitPrice", rowCount).Value))
                        TransferCmd.Parameters.AddWithValue("@ExpireDate", ParameterText(DataGridView1.Item("ExpireDate", rowCount).Value))
                        ' EntryBy is cut to the first 10 characters of the user name.
                        TransferCmd.Parameters.AddWithValue("@EntryBy", Mid(ParameterText(UserName), 1, 10))
                        TransferCmd.Parameters.AddWithValue("@ManualBatch", ParameterText(DataGridView1.Item("Batch", rowCount).Value))
                    Else
                        ' Otherwise Batch, BatchQuantity and BatchReceiveDate are parallel comma
                        ' lists read by the same index, with one procedure call per batch. For
                        ' example, Batch "A,B" with quantities "3,2" gives two calls: qty 3 for A
                        ' and qty 2 for B. The quantity and date lists need at least as many
                        ' entries as the batch list.
                        For i = 0 To StockBatchSQL.Split(",").Length - 1
                            StockChildSQL = StockChildSQL & "Exec spInventoryStockRemain @TransactionType='sale',@ItemCode=?,@qty=?,@ReceiveDate=?,@CostPrice=?,@ExpireDate=?,@Batch='',@ReceiveType='SR', @EntryBy=?, @ManualBatch=?;"
                            TransferCmd.Parameters.AddWithValue("@ItemCode", ParameterText(DataGridView1.Item("ProductCode", rowCount).Value))
                            TransferCmd.Parameters.AddWithValue("@qty", StockBatchQuantitySQL.Split(",")(i))
                            TransferCmd.Parameters.AddWithValue("@ReceiveDate", StockBatchReceiveDateSQL.Split(",")(i))
                            TransferCmd.Parameters.AddWithValue("@CostPrice", ParameterText(DataGridView1.Item("UnitPrice", rowCount).Value))
                            TransferCmd.Parameters.AddWithValue("@ExpireDate", ParameterText(DataGridView1.Item("ExpireDate", rowCount).Value))
                            TransferCmd.Parameters.AddWithValue("@EntryBy", Mid(ParameterText(UserName), 1, 10))
                            TransferCmd.Parameters.AddWithValue("@ManualBatch", StockBatchSQL.Split(",")(i))
                        Next
                    End If
                End If
            Next
        Else
            ' A requisition number already present in the master table stops the save before any
            ' SQL runs.
            MessageBox.Show("Requisition Number already exists.")
            Exit Sub
        End If
        Try
            ' The final SELECT returns the challan number as a one-row result set, which is why
            ' the batch is run with Fill rather than as a non-query.
            SqlText = StockMasterSQL & StockChildSQL & "Select @ChallanNo As ChalanNo;"
            TransferCmd.CommandText = SqlText
            TransferCmd.Connection = Conn
            ' The connection is opened here so a transaction can be begun on it. Fill then uses
            ' the already open connection and leaves it open until the Close below.
            Conn.Open()
            TransferCmd.Transaction = Conn.BeginTransaction()
            da.SelectCommand = TransferCmd
            If ds.Tables("NeWChallanGen") IsNot Nothing Then ds.Tables("NeWChallanGen").Clear()
            da.Fill(ds, "NeWChallanGen")
            ' The commit comes only after the challan number has been read. An error in any
            ' statement of the batch goes to the Catch, which rolls back the whole batch.
            TextBoxChallanNo.Text = ds.Tables("NeWChallanGen").Rows(0).Item(0)
            TransferCmd.Transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
            If TransferCmd.Transaction IsNot Nothing Then TransferCmd.Transaction.Rollback()
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' After success the pickers are reset to now, the lists are reloaded and both grids are
        ' emptied for the next transfer.
        DateTimePickerTransferDate.Value = Now
        DateTimePickerTransferTime.Value = Now
        LoadRequisitionList()
        DisplayData()
        TextBoxRequisitionNo.Text = ""
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        FillProductList()
        If CheckBoxAutoSend.Checked = True Then
            ' The file is created before mailing because the mail attaches the file at the
            ' TextBoxFile path.
            CreateDataFile(TextBoxChallanNo.Text, TextBoxFile.Text)
            Send_File_Transfer_EMail()
        End If
        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string and anything else becomes its string form, so grid
    ''' cells and database values can be passed and compared as text.
    ''' </summary>
    Private Function ParameterText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Runs spUpdateStock through the shared cmd, overwriting its command text, and shows any error
    ''' before closing the connection.
    ''' </summary>
    Private Sub updateStock()
        SqlText = "Exec spUpdateStock"
        cmd.CommandType = CommandType.Text
        cmd.CommandText = SqlText
        Conn.Open()
        Try
            cmdresults = cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Returns True at the first failing check, after showing a message and focusing or selecting
    ''' the offending control or row; it returns False only when every check passes.
    ''' </summary>
    Private Function NotValidData() As Boolean
        If Trim(ComboBoxTransferTo.Text) = "" Then
            MessageBox.Show("Provide Transfer To.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxTransferTo.Focus()
            Exit Function
        End If
        If Trim(ComboBoxTransferFrom.Text) = "" Then
            MessageBox.Show("Provide Transfer From.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxTransferFrom.Focus()
            Exit Function
        End If
        ' A requisition number is required only when its checkbox is ticked.
        If CheckBoxRequisitionNo.Checked = True And Trim(TextBoxRequisitionNo.Text) = "" Then
            MessageBox.Show("Provide Requisition number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxRequisitionNo.Focus()
            Exit Function
        End If

        ' At least one row must carry a product code, otherwise there is nothing to transfer.
        Dim CountItem As Integer = 0
        For rowCount = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Item("ProductCode", rowCount).Value <> "" Then
                CountItem = CountItem + 1
            End If
        Next
        If CountItem = 0 Then
            MessageBox.Show("Include Item", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Exit Function
        End If
        ' Every row except the last is checked here; the last row gets only the stock check after
        ' the loop.
        If DataGridView1.Rows.Count > 1 Then
            For rowCount = 0 To DataGridView1.Rows.Count - 2
                If DataGridView1.Item("ProductCode", rowCount).Value = "" Then
                    MessageBox.Show("Select Product", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(rowCount).Selected = True
                    Exit Function
                End If

                ' Thousands separators are stripped and written back into the cell, so "1,200"
                ' becomes "1200" both for IsNumeric and for the values saved later.
                DataGridView1.Item("Qty", rowCount).Value = Replace(DataGridView1.Item("Qty", rowCount).Value, ",", "")
                If Not IsNumeric(DataGridView1.Item("Qty", rowCount).Value) Then
                    MessageBox.Show("Provide valid quantity", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(rowCount).Selected = True
                    Exit Function
                End If

                DataGridView1.Item("UnitPrice", rowCount).Value = Replace(DataGridView1.Item("UnitPrice", rowCount).Value, ",", "")
                If Not IsNumeric(DataGridView1.Item("UnitPrice", rowCount).Value) Then
                    MessageBox.Show("Provide unit price", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(rowCount).Selected = True
                    Exit Function
                End If

                DataGridView1.Item("UnitVAT", rowCount).Value = Replace(DataGridView1.Item("UnitVAT", rowCount).Value, ",", "")
                If Not IsNumeric(DataGridView1.Item("UnitVAT", rowCount).Value) Then
                    MessageBox.Show("Provide Unit VAT", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(rowCount).Selected = True
                    Exit Function
                End If

                ' Val of the quantity must not exceed Val of the row's Stock column; for example,
                ' Qty 12 against Stock 10 fails.
                If Val(DataGridView1.Item("Qty", rowCount).Value) > Val(DataGridView1.Item("Stock", rowCount).Value) Then
                    MessageBox.Show("Limited Stock", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    DataGridView1.Rows(rowCount).Selected = True
                    Exit Function
                End If
            Next
        End If
        If Val(DataGridView1.Item("Qty", DataGridView1.Rows.Count - 1).Value) > Val(DataGridView1.Item("Stock", DataGridView1.Rows.Count - 1).Value) Then
            MessageBox.Show("Limited Stock", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).Selected = True
            Exit Function
        End If
        Return False

    End Function

    ''' <summary>
    ''' Mails the data file (TextBoxFile) to the addresses of the 'Inventory File Transfer' row of
    ''' EmailCommunication, with that row's subject and body.
    ''' </summary>
    Private Sub Send_File_Transfer_EMail()
        Try
            ' SMTPPort falls back to 587 when the stored port is null.
            SqlText = "SELECT [NetworkCredentialUserName],[NetworkCredentialPassword],[SMTPHost],[MailFrom],[MailTo],[MailSubject],[MailBody],coalesce([SMTPPort],587) as SMTPPort FROM [EmailCommunication] Where EmailFor='Inventory File Transfer'"
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            If ds.Tables("EmailCommunicationTable") IsNot Nothing Then ds.Tables("EmailCommunicationTable").Clear()
            da.Fill(ds, "EmailCommunicationTable")
            ' Without a configured row nothing is sent, and the user is told to ask for the
            ' credential setting.
            If ds.Tables("EmailCommunicationTable").Rows.Count < 1 Then
                MessageBox.Show("Please contact with belnelor for email credential setting.")
                Exit Sub
            End If
            With ds.Tables("EmailCommunicationTable").Rows(0)
                Dim SmtpServer As New Net.Mail.SmtpClient(.Item("SMTPHost").ToString.Trim, CInt(.Item("SMTPPort")))
                ' SSL is always enabled, whatever port is stored.
                SmtpServer.EnableSsl = True
                SmtpServer.Credentials = New Net.NetworkCredential(.Item("NetworkCredentialUserName").ToString, .Item("NetworkCredentialPassword").ToString)
                Send_EMail(TextBoxFile.Text, .Item("MailTo").ToString, .Item("MailFrom").ToString, .Item("MailSubject").ToString, .Item("MailBody").ToString, SmtpServer, True)
            End With
        Catch ex As Exception
            ' Any failure in the query or the sending is shown and not rethrown, so a save that
            ' was already committed stands.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub
End Class
