Imports System.Collections.Generic
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio
Partial Public Class StockOutProductTransferDepartment
    Inherits System.Windows.Forms.Form

    Private Sub StockOutProductTransferDepartment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The tables held under RegisterMicrosoftVisualStudio.ds are all removed first, so each
        ' later Fill on this form starts from an empty set instead of reusing tables left by an
        ' earlier screen.
        Me.WindowState = FormWindowState.Maximized
        RegisterMicrosoftVisualStudio.ds.Tables.Clear()
        ' The product combo is given the same width as the grid's dgvProductName column.
        Me.ComboBoxProductName.Width = Me.DataGridView1.Columns("dgvProductName").Width
        Me.TextBoxTransferBy.Text = RegisterMicrosoftVisualStudio.UserName


        ' A blank Name is unioned in front of the active department names, so the combo offers an
        ' empty choice; Union also drops duplicate names.
        RegisterMicrosoftVisualStudio.SqlText = "select '' as Name Union select Name from Department Where Active=1"
        RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
        RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
        ' The "Name" table is emptied before Fill, so loading again does not append a second copy
        ' of the departments.
        If RegisterMicrosoftVisualStudio.ds.Tables("Name") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("Name").Clear()
        RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "Name")
        RegisterMicrosoftVisualStudio.PopulateComboV2(Me.ComboBoxDepartment, RegisterMicrosoftVisualStudio.ds.Tables("Name"), "Name", "Name")


        Me.TextBoxTransferByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        ' This is copied after the department combo has been populated, so it takes whatever text
        ' the combo shows at that moment, which may be empty.
        Me.TextBoxTransferByDepartment.Text = Me.ComboBoxDepartment.Text

        Me.FillProductList()

        ' RequisitionList
        Me.LoadRequisitionList()
        Me.DisplayData()
        ' This default path is what CreateDataFile receives when CheckBoxAutoSend is ticked at
        ' save time.
        Me.TextBoxFile.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\DataFile.xml"

    End Sub

    ''' <summary>
    ''' The save validates the form, refuses a requisition number already used by a master row, and
    ''' builds one SQL batch with positional ? markers. It runs the batch in one transaction, reads
    ''' back the new challan number, then resets the form and optionally sends the data file.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim SqlTextTemp, SqlTextRev As String
        SqlTextTemp = ""
        SqlTextRev = ""
        ' OleDb binds ? markers by position only. Values must therefore be added in the same order
        ' as their markers appear in SqlTextTemp followed by SqlTextRev. Any SQL added anywhere
        ' must add its values at the same point.
        Dim SqlParams As New List(Of Object)
        RegisterMicrosoftVisualStudio.SingleQuoteReplace(Me)

        Me.DataGridView1.Focus()

        If Me.NotValidData Then Exit Sub

        Dim rNumber As String = ""


        ' When the requisition box is blank, no lookup is made and rNumber stays "", so the save
        ' goes ahead without a requisition.
        If Me.TextBoxRequisitionNo.Text.Trim <> "" Then
            rNumber = RegisterMicrosoftVisualStudio.GetSingleData("STOCK_OUT_PRODUCT_TRANSFER_MASTER", "RequisitionNumber", "select RequisitionNumber from STOCK_OUT_PRODUCT_TRANSFER_MASTER WHERE RequisitionNumber='" & Me.TextBoxRequisitionNo.Text.Trim & "'")
        End If

        If rNumber = "" Then

            If Me.TextBoxRequisitionNo.Text <> "" Then
                ' With a requisition number, the department requisition row is marked transferred
                ' inside the same batch, so it commits or rolls back together with the challan.
                SqlTextTemp = "UPDATE AlnoLia.dbo.InventoryRequisitionMasterDepartment set IsTransfered=1, TransferBy=?, TransferOn=getdate() Where RequisitionNumber=? and RequisitionFrom=?;"
                SqlParams.AddRange(New Object() {RegisterMicrosoftVisualStudio.UserName, Me.TextBoxRequisitionNo.Text, Me.ComboBoxDepartment.Text})
            End If

            ' The challan number is built in SQL: the four-digit year, the month padded to two
            ' digits, then this month's master count plus one padded to five digits. For example,
            ' in month 3 with 41 earlier masters, the year is followed by 03 and 00042. Every
            ' detail insert reuses @ChallanNo, and the final select returns it.
            SqlTextTemp = SqlTextTemp + "Declare @ChallanNo as varchar(20)=(select cast(year(getdate()) as char(4))+ right('0' + cast(month(getdate()) as varchar(2)),2)+ right('00000000' + cast(count(CHALLAN_NUMBER)+1 as varchar(5)),5) as ChallanNo from STOCK_OUT_PRODUCT_TRANSFER_MASTER where year(Entry_On)=year(getDate()) and month(Entry_On)=month(getDate()));INSERT INTO STOCK_OUT_PRODUCT_TRANSFER_MASTER " & _
                                                "([CHALLAN_NUMBER],[TRANSFER_TO],[TRANSFER_DATE],[RequisitionNumber],[TRANSFER_BY],[REMARKS],[ENTRY_BY],[TotalPrice],[TRANSFER_FROM],[REF_NUMBER],[TotalCostPrice],[TransferByDesignation],[TransferByDepartment]) " & _
                                                "VALUES (@ChallanNo,?,?,?,?,?,?,?,?,?,?,?,?);"
            ' These twelve values fill the twelve ? markers of the master insert in column order.
            ' The transfer date joins the date picker's date with the time picker's long time
            ' string and parses the result back with CDate.
            SqlParams.AddRange(New Object() {Me.ComboBoxDepartment.Text, CDate(CStr(Me.DateTimePickerTransferDate.Value.Date) & " " & Me.DateTimePickerTransferTime.Value.ToLongTimeString), Me.TextBoxRequisitionNo.Text, Me.TextBoxTransferBy.Text, Me.TextBoxRemarks.Text, RegisterMicrosoftVisualStudio.UserName, Val(Me.TextBoxTotalSalesPrice.Text), Me.ComboBoxTransferFrom.Text, Me.TextBoxREF_NUMBER.Text, Val(Me.TextBoxTotalCostPrice.Text), Me.TextBoxTransferByDesignation.Text, Me.TextBoxTransferByDepartment.Text})

            ' The question comes after the master SQL is built but before any detail SQL;
            ' answering No leaves with nothing sent to the database.
            If MessageBox.Show("Are you sure to transfer?", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.No Then Exit Sub

            Dim Batch1 As String = ""
            Dim BatchQuantity1 As String = ""
            Dim BatchReceiveDate1 As String = ""

            ' Every grid row with a product code adds a detail insert, a stock-in-hand decrease
            ' and one or more spInventoryStockRemain calls. Rows whose code is empty add nothing.
            For I As Integer = 0 To Me.DataGridView1.Rows.Count - 1
                If Me.DataGridView1.Item("ProductCode", I).Value <> "" Then
                    SqlTextRev = SqlTextRev & "INSERT INTO [STOCK_OUT_PRODUCT_TRANSFER]([CHALLAN_NUMBER],[PRODUCT_CODE],[QUANTITY],[PRICE],[VAT],[BATCH],[ExpireDate],[UNIT_COST],[ReceiveDate]) " & _
                                  "VALUES(@ChallanNo,?,?,?,?,?,?,?,?);" & _
                                  "Update Product set PRODUCT_STOCK_IN_HAND = PRODUCT_STOCK_IN_HAND - ? Where PRODUCT_CODE =?;"
                    ' Each row adds ten values: eight for the detail insert, then the quantity
                    ' through Val and the product code for the Product update.
                    SqlParams.AddRange(New Object() {CellText(Me.DataGridView1.Item("ProductCode", I).Value), CellText(Me.DataGridView1.Item("Qty", I).Value), CellText(Me.DataGridView1.Item("UnitSalePrice", I).Value), CellText(Me.DataGridView1.Item("UnitVAT", I).Value), CellText(Me.DataGridView1.Item("Batch", I).Value), CellText(Me.DataGridView1.Item("ExpireDate", I).Value), CellText(Me.DataGridView1.Item("UnitPrice", I).Value), CellText(Me.DataGridView1.Item("BatchReceiveDate", I).Value), _
                                                     Val(CellText(Me.DataGridView1.Item("Qty", I).Value)), CellText(Me.DataGridView1.Item("ProductCode", I).Value)})

                    ' A row's Batch, BatchQuantity and BatchReceiveDate cells may each hold a
                    ' comma-separated list, read position by position.
                    Batch1 = Me.DataGridView1.Item("Batch", I).Value
                    BatchQuantity1 = Me.DataGridView1.Item("BatchQuantity", I).Value
                    BatchReceiveDate1 = Me.DataGridView1.Item("BatchReceiveDate", I).Value

                    ' With no batch quantities, a single call passes the row's whole Qty and its
                    ' ReceiveDate column.
                    If BatchQuantity1 = "" Then
                        SqlTextRev = SqlTextRev & "Exec spInventoryStockRemain @TransactionType='sale',@ItemCode=?,@qty=?,@ReceiveDate=?,@CostPrice=?,@ExpireDate=?,@Batch='',@ReceiveType='SR', @EntryBy=?, @ManualBatch=?;"
                        ' EntryBy receives only the first ten characters of the user name; the
                        ' seven values match the seven markers in the call.
                        SqlParams.AddRange(New Object() {CellText(Me.DataGridView1.Item("ProductCode", I).Value), CellText(Me.DataGridView1.Item("Qty", I).Value), CellText(Me.DataGridView1.Item("ReceiveDate", I).Value), CellText(Me.DataGridView1.Item("UnitPrice", I).Value), _
                                                         CellText(Me.DataGridView1.Item("ExpireDate", I).Value), Mid(RegisterMicrosoftVisualStudio.UserName, 1, 10), CellText(Me.DataGridView1.Item("Batch", I).Value)})
                    Else
                        ' Each list is split on commas, and entry n of each list goes into call n.
                        ' For example, Batch "A,B" with BatchQuantity "3,2" makes two calls: qty 3
                        ' for batch A and qty 2 for batch B. BatchQuantity and BatchReceiveDate
                        ' need at least as many entries as Batch, or the index goes out of range.
                        Dim BatchCount As Integer = Batch1.Split(",").Length - 1
                        For BatchNo As Integer = 0 To BatchCount
                            SqlTextRev = SqlTextRev & "Exec spInventoryStockRemain @TransactionType='sale',@ItemCode=?,@qty=?,@ReceiveDate=?,@CostPrice=?,@ExpireDate=?,@Batch='',@ReceiveType='SR', @EntryBy=?, @ManualBatch=?;"
                            SqlParams.AddRange(New Object() {CellText(Me.DataGridView1.Item("ProductCode", I).Value), BatchQuantity1.Split(",")(BatchNo), BatchReceiveDate1.Split(",")(BatchNo), CellText(Me.DataGridView1.Item("UnitPrice", I).Value), _
                                                             CellText(Me.DataGridView1.Item("ExpireDate", I).Value), Mid(RegisterMicrosoftVisualStudio.UserName, 1, 10), Batch1.Split(",")(BatchNo)})
                        Next
                    End If
                End If
            Next

        Else
            ' A requisition number already on a master row stops the save before anything is sent.
            MessageBox.Show("Requisition Number already exists.")
            Exit Sub
        End If

        Try
            ' The trailing select gives a one-row result holding the challan number generated
            ' inside the batch.
            RegisterMicrosoftVisualStudio.SqlText = SqlTextTemp + SqlTextRev + "Select @ChallanNo As ChalanNo;"

            RegisterMicrosoftVisualStudio.cmd = New OleDbCommand(RegisterMicrosoftVisualStudio.SqlText, RegisterMicrosoftVisualStudio.Conn)
            For Each SqlParam As Object In SqlParams
                ' A Nothing value is sent as an empty string.
                RegisterMicrosoftVisualStudio.cmd.Parameters.AddWithValue("?", If(SqlParam, CObj("")))
            Next
            ' The command is enlisted in a transaction begun on the newly opened connection, so
            ' every statement in the batch commits together or rolls back together.
            RegisterMicrosoftVisualStudio.Conn.Open()
            RegisterMicrosoftVisualStudio.cmd.Transaction = RegisterMicrosoftVisualStudio.Conn.BeginTransaction()
            RegisterMicrosoftVisualStudio.da.SelectCommand = RegisterMicrosoftVisualStudio.cmd
            If RegisterMicrosoftVisualStudio.ds.Tables("NeWChallanGen") IsNot Nothing Then RegisterMicrosoftVisualStudio.ds.Tables("NeWChallanGen").Clear()
            RegisterMicrosoftVisualStudio.da.Fill(RegisterMicrosoftVisualStudio.ds, "NeWChallanGen")

            ' Row 0, column 0 of the result is the new challan number; it is shown before the
            ' commit.
            Me.TextBoxChallanNo.Text = RegisterMicrosoftVisualStudio.ds.Tables("NeWChallanGen").Rows(0).Item(0)
            RegisterMicrosoftVisualStudio.cmd.Transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
            ' Rollback runs only when a transaction exists. If Open or BeginTransaction failed, no
            ' transaction was begun.
            If RegisterMicrosoftVisualStudio.cmd.Transaction IsNot Nothing Then RegisterMicrosoftVisualStudio.cmd.Transaction.Rollback()
            RegisterMicrosoftVisualStudio.Conn.Close()
            Exit Sub
        End Try
        RegisterMicrosoftVisualStudio.Conn.Close()

        Me.DateTimePickerTransferDate.Value = Now
        Me.DateTimePickerTransferTime.Value = Now

        ' The lists are reloaded from the database so they include the rows just committed.
        LoadRequisitionList()
        DisplayData()

        'call data grid view clear()
        Me.TextBoxRequisitionNo.Text = ""
        Me.DataGridView1.Rows.Clear()
        Me.DataGridView2.Rows.Clear()
        ' FillProductList
        Me.FillProductList()

        ' Auto-send uses the challan number just shown and the path in TextBoxFile, after the
        ' grids are cleared.
        If Me.CheckBoxAutoSend.Checked = True Then
            CreateDataFile(Me.TextBoxChallanNo.Text, TextBoxFile.Text)
            Send_File_Transfer_EMail()
        End If

        MessageBox.Show("Record saved properly.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)

    End Sub

    ''' <summary>
    ''' Nothing and DBNull both become "", so empty grid cells reach the parameters as empty strings
    ''' rather than failing CStr.
    ''' </summary>
    Private Function CellText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    ''' <summary>
    ''' Only CommandText is replaced on the existing RegisterMicrosoftVisualStudio.cmd, so it runs
    ''' spUpdateStock on whatever connection that command already holds. A failure is shown and the
    ''' connection closed.
    ''' </summary>
    Private Sub updateStock()
        RegisterMicrosoftVisualStudio.SqlText = "Exec spUpdateStock"
        RegisterMicrosoftVisualStudio.cmd.CommandType = CommandType.Text
        RegisterMicrosoftVisualStudio.cmd.CommandText = RegisterMicrosoftVisualStudio.SqlText
        RegisterMicrosoftVisualStudio.Conn.Open()
        Try
            RegisterMicrosoftVisualStudio.cmdresults = RegisterMicrosoftVisualStudio.cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            RegisterMicrosoftVisualStudio.Conn.Close()
            Exit Sub
        End Try
        RegisterMicrosoftVisualStudio.Conn.Close()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, after showing a message and
    ''' focusing or selecting the offending control or row. True means the save must not proceed.
    ''' </summary>
    Private Function NotValidData() As Boolean

        If Trim(Me.ComboBoxDepartment.Text) = "" Then
            MessageBox.Show("Provide Transfer To.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Me.ComboBoxDepartment.Focus()
            Exit Function
        End If

        If Trim(Me.ComboBoxTransferFrom.Text) = "" Then
            MessageBox.Show("Provide Transfer From.", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Me.ComboBoxTransferFrom.Focus()
            Exit Function
        End If

        ' A requisition number is demanded only while CheckBoxRequisitionNo is ticked.
        If Me.CheckBoxRequisitionNo.Checked = True And Trim(Me.TextBoxRequisitionNo.Text) = "" Then
            MessageBox.Show("Provide Requisition number", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Me.TextBoxRequisitionNo.Focus()
            Exit Function
        End If

        'check if Empty row in around grid
        Dim ICount As Integer = 0
        ' Rows with a product code are counted; a count of zero means no item was entered.
        For I As Integer = 0 To Me.DataGridView1.Rows.Count - 1
            If Me.DataGridView1.Item("ProductCode", I).Value <> "" Then
                ICount = ICount + 1
            End If
        Next
        If ICount = 0 Then
            MessageBox.Show("Include Item", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Exit Function
        End If

        If Me.DataGridView1.Rows.Count > 1 Then
            ' The loop stops before the last row. Every earlier row must have a product and
            ' numeric Qty, UnitPrice and UnitVAT, checked in that order.
            For I As Integer = 0 To Me.DataGridView1.Rows.Count - 2

                If Me.DataGridView1.Item("ProductCode", I).Value = "" Then
                    MessageBox.Show("Select Product", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    Me.DataGridView1.Rows(I).Selected = True
                    Exit Function
                End If
                ' Commas are stripped and written back to the cell, so "1,200" becomes "1200" both
                ' for IsNumeric and for the later save.
                Me.DataGridView1.Item("Qty", I).Value = Replace(Me.DataGridView1.Item("Qty", I).Value, ",", "")
                If Not IsNumeric(Me.DataGridView1.Item("Qty", I).Value) Then
                    MessageBox.Show("Provide valid quantity", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    Me.DataGridView1.Rows(I).Selected = True
                    Exit Function
                End If
                Me.DataGridView1.Item("UnitPrice", I).Value = Replace(Me.DataGridView1.Item("UnitPrice", I).Value, ",", "")
                If Not IsNumeric(Me.DataGridView1.Item("UnitPrice", I).Value) Then
                    MessageBox.Show("Provide unit price", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    Me.DataGridView1.Rows(I).Selected = True
                    Exit Function
                End If
                Me.DataGridView1.Item("UnitVAT", I).Value = Replace(Me.DataGridView1.Item("UnitVAT", I).Value, ",", "")
                If Not IsNumeric(Me.DataGridView1.Item("UnitVAT", I).Value) Then
                    MessageBox.Show("Provide Unit VAT", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    Me.DataGridView1.Rows(I).Selected = True
                    Exit Function
                End If

                ' Val compares the numbers, e.g. Qty 12 against Stock 10 fails with "Limited
                ' Stock".
                If Val(Me.DataGridView1.Item("Qty", I).Value) > Val(Me.DataGridView1.Item("Stock", I).Value) Then
                    MessageBox.Show("Limited Stock", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    NotValidData = True
                    Me.DataGridView1.Rows(I).Selected = True
                    Exit Function
                End If
            Next
        End If
        ' The last row is outside the loop above, so only its quantity against its stock is
        ' checked here.
        If Val(Me.DataGridView1.Item("Qty", Me.DataGridView1.Rows.Count - 1).Value) > Val(Me.DataGridView1.Item("Stock", Me.DataGridView1.Rows.Count - 1).Value) Then
            MessageBox.Show("Limited Stock", RegisterMicrosoftVisualStudio.belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            Me.DataGridView1.Rows(Me.DataGridView1.Rows.Count - 1).Selected = True
            Exit Function
        End If
        ' Reached only when every check has passed.
        NotValidData = False

    End Function

End Class
