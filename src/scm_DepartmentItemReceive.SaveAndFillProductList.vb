Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports i00SpellCheck.SpellChecker
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class scm_DepartmentItemReceive
#Region "Events"

    ''' <summary>
    ''' The final save checks that a draft exists and that no final record exists yet. It then asks
    ''' for confirmation and sends one transaction that inserts the master, inserts each detail row,
    ''' moves stock for each row and deletes the draft.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click

        Dim SqlMaster As String
        Dim SqlDetails As String = ""
        Dim SqlFinancialEntry As String = ""
        Dim SqlMasterUpdateSale As String = ""
        Dim cmd As New OleDbCommand(SqlText, Conn)
        Dim Confirm As Integer
        Dim Result As Integer
        Dim MasterDraftEntryDate As String = ""

        Dim ExistingEntryDateTime As String = ""
        Dim ExistingFinancialEntryDateTime As String = ""
        Dim ExistingDetailsEntryDateTime As String = ""

        Dim NowEntryDateTime As String = Now.ToString("yyyy-MM-dd HH:mm:ss.fff")


        ' VatModification runs before the total fields are read into the master insert, as the
        ' draft save also does.
        VatModification()

        SingleQuoteReplace(Me)



        '' validation checking

        If NotValidData() = True Then
            ' Nothing is built or written when the form fails NotValidData.
            Exit Sub
        End If
        '' First Check any abnormality in tracking of operation.
        MasterDraftEntryDate = GetSingleData("scm_DepartmentItemReceiveMasterDraft", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from scm_DepartmentItemReceiveMasterDraft WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim() & "'")
        ' A final save needs a draft with this challan number. When the lookup finds no draft
        ' Entry_On, the user is sent to the draft button instead.
        If MasterDraftEntryDate = "" Then
            MessageBox.Show("Before final save you need to save as draft.")
            ButtonSaveDraft.Focus()
            Exit Sub
        End If
        '''''
        '' perform save.

        If TextBoxInvoiceNumber.Text.Trim() <> "" Then
            ' With a blank invoice number no lookup is done, ExistingEntryDateTime stays empty and
            ' the insert branch is taken.
            ExistingEntryDateTime = GetSingleData("scm_DepartmentItemReceiveMaster", "Entry_On", "select convert(varchar(30),Entry_On,121) as Entry_On from scm_DepartmentItemReceiveMaster WHERE CHALLAN_NUMBER='" & TextBoxInvoiceNumber.Text.Trim() & "'")
        End If

        If ExistingEntryDateTime = "" Then
            ' AddParam adds a positional parameter and returns "?". VB evaluates the concatenation
            ' left to right, so the parameters are added in the same order as the "?" marks
            ' appear, which is the order OleDb binds by. Numbers such as TotalVAT are written as
            ' quoted literals and use no parameter. IIf evaluates both arguments, so getGRN() runs
            ' even when TextBoxGRN has text.
            SqlMaster = "INSERT INTO scm_DepartmentItemReceiveMaster ([CHALLAN_NUMBER],[ReceiveFrom],[RECEIVE_DATE],[ORDER_REF_NUMBER],[RECEIVED_BY],[REMARKS],[ENTRY_BY],[TotalTradePrice],[TotalVAT],[LessDiscountAmount],[NetInvoiceAmount],[AdjustmentAmount],[TotalVATModified],[NetInvoiceAmountModified],[GRN],[Entry_On],[TotalChallanCash],[TotalSalePrice],[InvoiceType],[InvoiceDueDate],[ReceiveAt]) VALUES (" & AddParam(cmd, TextBoxInvoiceNumber.Text.Trim()) & "," & AddParam(cmd, ComboBoxReceiveFrom.Text) & ",'" & CDate(Me.DateTimePickerDeliveryDate.Value.Date & " " & DateTimePickerDeliveryTime.Value.ToLongTimeString) & "'," & AddParam(cmd, TextBoxOrderNo.Text) & "," & AddParam(cmd, TextBoxReceivedBy.Text) & "," & AddParam(cmd, Me.TextBoxRemarks.Text) & "," & AddParam(cmd, "" & UserName) & ",'" & TotalTradePrice & "','" & TotalVAT & "','" & LessDiscountAmount & "','" & NetInvoiceAmount & "','" & AdjustmentAmount & "','" & CDbl(TextBoxTotalVATModified.Text) & "','" & CDbl(TextBoxNetInvoiceAmountModified.Text) & "'," & AddParam(cmd, "" & IIf(TextBoxGRN.Text.Trim = "", getGRN(), TextBoxGRN.Text)) & ",getdate(),'0','" & TotalInventorySalePrice & "'," & AddParam(cmd, ComboBoxInvoiceType.Text) & ",'" & DateTimePickerDueDate.Value.Date & "'," & AddParam(cmd, TextBoxReceiveAt.Text) & ");"

        Else

            ' A challan that already has a final master record stops the save here without a
            ' message.
            Exit Sub

        End If



        ''''''''''''''''''''''''''''''''''''''''''''''

        If DataGridView1.Rows.Count < 2 Then Exit Sub


        ' If the user answers No, the method leaves with the master parameters already added, and
        ' the command is never executed.
        If MessageBox.Show("Are you sure to parmanet save? In future you can not edit this.", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        ' The last grid row is left out. It is the empty new-entry line, which is also why fewer
        ' than two rows ends the save above.
        For i As Integer = 0 To DataGridView1.Rows.Count - 2 Step +1

            ' TextBoxReceiveAt picks the department columns. "Department 1" and "Department 2"
            ' match by exact text, and any other value falls to Dept3. Each statement moves the
            ' row's Qty, weight and size out of the central ItemStockInHand columns into that
            ' department's columns. Coalesce treats NULL as 0. For example, Qty 5 with stock 20
            ' and a NULL Dept1 value gives 15 and 5.
            If TextBoxReceiveAt.Text = "Department 1" Then
                SqlMasterUpdateSale = "update scm_Items set ItemStockInHand = coalesce(ItemStockInHand,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandDept1 = coalesce(ItemStockInHandDept1,0) + " & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandWeightDept1 = coalesce(ItemStockInHandWeightDept1,0) + " & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandSize = coalesce(ItemStockInHandSize,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ", ItemStockInHandSizeDept1 = coalesce(ItemStockInHandSizeDept1,0) + " & Val(DataGridView1.Item("dgvSize", i).Value) & " Where ItemCode = ?;"


                ' A source of "Warehouse 2" or "Warehouse 3" replaces the statement with one that
                ' also lowers that warehouse's quantity, weight and size by the same amounts. Any
                ' other source keeps the statement built just above.
                If ComboBoxReceiveFrom.Text = "Warehouse 2" Then
                    SqlMasterUpdateSale = "update scm_Items set ItemStockInHandWarehouse2 = coalesce(ItemStockInHandWarehouse2,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ",ItemStockInHandWeightWarehouse2 = coalesce(ItemStockInHandWeightWarehouse2,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ",ItemStockInHandSizeWarehouse2 = coalesce(ItemStockInHandSizeWarehouse2,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ",ItemStockInHand = coalesce(ItemStockInHand,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandDept1 = coalesce(ItemStockInHandDept1,0) + " & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandWeightDept1 = coalesce(ItemStockInHandWeightDept1,0) + " & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandSize = coalesce(ItemStockInHandSize,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ", ItemStockInHandSizeDept1 = coalesce(ItemStockInHandSizeDept1,0) + " & Val(DataGridView1.Item("dgvSize", i).Value) & " Where ItemCode = ?;"

                ElseIf ComboBoxReceiveFrom.Text = "Warehouse 3" Then
                    SqlMasterUpdateSale = "update scm_Items set ItemStockInHandWarehouse3 = coalesce(ItemStockInHandWarehouse3,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ",ItemStockInHandWeightWarehouse3 = coalesce(ItemStockInHandWeightWarehouse3,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ",ItemStockInHandSizeWarehouse3 = coalesce(ItemStockInHandSizeWarehouse3,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ",ItemStockInHand = coalesce(ItemStockInHand,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandDept1 = coalesce(ItemStockInHandDept1,0) + " & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandWeightDept1 = coalesce(ItemStockInHandWeightDept1,0) + " & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandSize = coalesce(ItemStockInHandSize,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ", ItemStockInHandSizeDept1 = coalesce(ItemStockInHandSizeDept1,0) + " & Val(DataGridView1.Item("dgvSize", i).Value) & " Where ItemCode = ?;"

                End If
            ElseIf TextBoxReceiveAt.Text = "Department 2" Then
                ' This is the same pattern as Department 1 but credits the Dept2 columns.
                SqlMasterUpdateSale = "update scm_Items set ItemStockInHand = coalesce(ItemStockInHand,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandDept2 = coalesce(ItemStockInHandDept2,0) + " & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandWeightDept2 = coalesce(ItemStockInHandWeightDept2,0) + " & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandSize = coalesce(ItemStockInHandSize,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ", ItemStockInHandSizeDept2 = coalesce(ItemStockInHandSizeDept2,0) + " & Val(DataGridView1.Item("dgvSize", i).Value) & " Where ItemCode = ?;"

                If ComboBoxReceiveFrom.Text = "Warehouse 2" Then
                    SqlMasterUpdateSale = "update scm_Items set ItemStockInHandWarehouse2 = coalesce(ItemStockInHandWarehouse2,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ",ItemStockInHandWeightWarehouse2 = coalesce(ItemStockInHandWeightWarehouse2,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ",ItemStockInHandSizeWarehouse2 = coalesce(ItemStockInHandSizeWarehouse2,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ",ItemStockInHand = coalesce(ItemStockInHand,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandDept2 = coalesce(ItemStockInHandDept2,0) + " & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandWeightDept2 = coalesce(ItemStockInHandWeightDept2,0) + " & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandSize = coalesce(ItemStockInHandSize,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ", ItemStockInHandSizeDept2 = coalesce(ItemStockInHandSizeDept2,0) + " & Val(DataGridView1.Item("dgvSize", i).Value) & " Where ItemCode = ?;"

                ElseIf ComboBoxReceiveFrom.Text = "Warehouse 3" Then
                    SqlMasterUpdateSale = "update scm_Items set ItemStockInHandWarehouse3 = coalesce(ItemStockInHandWarehouse3,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ",ItemStockInHandWeightWarehouse3 = coalesce(ItemStockInHandWeightWarehouse3,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ",ItemStockInHandSizeWarehouse3 = coalesce(ItemStockInHandSizeWarehouse3,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ",ItemStockInHand = coalesce(ItemStockInHand,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandDept2 = coalesce(ItemStockInHandDept2,0) + " & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandWeightDept2 = coalesce(ItemStockInHandWeightDept2,0) + " & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandSize = coalesce(ItemStockInHandSize,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ", ItemStockInHandSizeDept2 = coalesce(ItemStockInHandSizeDept2,0) + " & Val(DataGridView1.Item("dgvSize", i).Value) & " Where ItemCode = ?;"

                End If
            Else
                ' This is the same pattern again for the Dept3 columns, and it is reached for
                ' every ReceiveAt text except the two department names above.
                SqlMasterUpdateSale = "update scm_Items set ItemStockInHand = coalesce(ItemStockInHand,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandDept3 = coalesce(ItemStockInHandDept3,0) + " & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandWeightDept3 = coalesce(ItemStockInHandWeightDept3,0) + " & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandSize = coalesce(ItemStockInHandSize,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ", ItemStockInHandSizeDept3 = coalesce(ItemStockInHandSizeDept3,0) + " & Val(DataGridView1.Item("dgvSize", i).Value) & " Where ItemCode = ?;"

                If ComboBoxReceiveFrom.Text = "Warehouse 2" Then
                    SqlMasterUpdateSale = "update scm_Items set ItemStockInHandWarehouse2 = coalesce(ItemStockInHandWarehouse2,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ",ItemStockInHandWeightWarehouse2 = coalesce(ItemStockInHandWeightWarehouse2,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ",ItemStockInHandSizeWarehouse2 = coalesce(ItemStockInHandSizeWarehouse2,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ",ItemStockInHand = coalesce(ItemStockInHand,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandDept3 = coalesce(ItemStockInHandDept3,0) + " & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandWeightDept3 = coalesce(ItemStockInHandWeightDept3,0) + " & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandSize = coalesce(ItemStockInHandSize,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ", ItemStockInHandSizeDept3 = coalesce(ItemStockInHandSizeDept3,0) + " & Val(DataGridView1.Item("dgvSize", i).Value) & " Where ItemCode = ?;"

                ElseIf ComboBoxReceiveFrom.Text = "Warehouse 3" Then
                    SqlMasterUpdateSale = "update scm_Items set ItemStockInHandWarehouse3 = coalesce(ItemStockInHandWarehouse3,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ",ItemStockInHandWeightWarehouse3 = coalesce(ItemStockInHandWeightWarehouse3,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ",ItemStockInHandSizeWarehouse3 = coalesce(ItemStockInHandSizeWarehouse3,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ",ItemStockInHand = coalesce(ItemStockInHand,0) -" & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandDept3 = coalesce(ItemStockInHandDept3,0) + " & Val(DataGridView1.Item("Qty", i).Value) & ", ItemStockInHandWeight = coalesce(ItemStockInHandWeight,0) -" & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandWeightDept3 = coalesce(ItemStockInHandWeightDept3,0) + " & Val(DataGridView1.Item("dgvWeight", i).Value) & ", ItemStockInHandSize = coalesce(ItemStockInHandSize,0) -" & Val(DataGridView1.Item("dgvSize", i).Value) & ", ItemStockInHandSizeDept3 = coalesce(ItemStockInHandSizeDept3,0) + " & Val(DataGridView1.Item("dgvSize", i).Value) & " Where ItemCode = ?;"

                End If
            End If

            ' Each row adds its detail insert followed by its stock update to the batch. Qty,
            ' weight and size are inlined through Val, so an empty cell becomes 0 and uses no
            ' parameter. The ten AddParam calls bind the insert's ten "?" marks.
            SqlDetails = SqlDetails & "INSERT INTO [scm_DepartmentItemReceive]([PRODUCT_CODE],[CHALLAN_NUMBER],[QUANTITY],[Weight],[Size],[PRICE],[VAT],[BATCH],[ExpireDate],[SLNo]) VALUES(" & AddParam(cmd, "" & DataGridView1.Item("ProductCode", i).Value) & "," & AddParam(cmd, TextBoxInvoiceNumber.Text.Trim()) & ",'" & Val(DataGridView1.Item("Qty", i).Value) & "','" & Val(DataGridView1.Item("dgvWeight", i).Value) & "','" & Val(DataGridView1.Item("dgvSize", i).Value) & "'," & AddParam(cmd, "" & DataGridView1.Item("UnitPrice", i).Value) & "," & AddParam(cmd, "" & DataGridView1.Item("UnitVAT", i).Value) & "," & AddParam(cmd, "" & DataGridView1.Item("Batch", i).Value) & "," & AddParam(cmd, "" & DataGridView1.Item("ExpireDate", i).Value) & "," & AddParam(cmd, "" & DataGridView1.Item("SN", i).Value) & ");" & SqlMasterUpdateSale
            ' This parameter fills the "Where ItemCode = ?" of the stock update. It must be added
            ' after the insert's ten parameters because the update text follows the insert.
            AddParam(cmd, "" & DataGridView1.Item("ProductCode", i).Value)
        Next
        cmd.CommandType = CommandType.Text
        ' The batch order is master insert, then each row's insert and update, then
        ' SqlFinancialEntry, then the two draft deletes. The two AddParam calls here run last,
        ' matching the last two "?" marks.
        cmd.CommandText = SqlMaster & SqlDetails & SqlFinancialEntry & "Delete from [scm_DepartmentItemReceiveDraft] where CHALLAN_NUMBER=" & AddParam(cmd, TextBoxInvoiceNumber.Text.Trim()) & ";" & "Delete from [scm_DepartmentItemReceiveMasterDraft] where CHALLAN_NUMBER=" & AddParam(cmd, TextBoxInvoiceNumber.Text.Trim()) & ";"


        Conn.Open()
        Try
            ' Every statement runs inside one transaction, so the master, details, stock changes
            ' and draft removal are committed together or not at all.
            cmd.Transaction = Conn.BeginTransaction()
            Result = cmd.ExecuteNonQuery
            cmd.Transaction.Commit()
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
            ' On any error the whole batch is rolled back and the connection closed. The cursor is
            ' reset first so the message is not shown under the wait cursor.
            If cmd.Transaction IsNot Nothing Then cmd.Transaction.Rollback()
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        Cursor = Cursors.Default

        ''''''''''''''''''
        DateTimePickerDeliveryDate.Value = Now
        DateTimePickerDeliveryTime.Value = Now
        ' LabelSaveAs shows "Final" after a commit, while the draft save sets "Draft".
        LabelSaveAs.Text = "Final"


        MessageBox.Show("Record saved properly.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ComboBoxReceiveFrom.Focus()
        ' The product list is reloaded after the stock columns in scm_Items have changed.
        FillProductList()
    End Sub

    ''' <summary>
    ''' This helper returns the placeholder so the parameter can be added inline while the SQL
    ''' string is built. Because OleDb ignores the name and binds by position, every call must
    ''' happen in the same order as its "?" appears in the final CommandText.
    ''' </summary>
    Private Function AddParam(command As OleDbCommand, value As String) As String
        command.Parameters.AddWithValue("?", value)
        Return "?"
    End Function

#End Region

    ''' <summary>
    ''' Loads the active scm items into RECEIVINGPRODUCT and the name combo, under the product
    ''' column names the grid code reads, as StockOutProductTransfer does for products.
    ''' </summary>
    Public Sub FillProductList()
        ' The aliases give scm_Items columns the product column names that the grid-filling code
        ' reads, such as Product_Name and PRODUCT_UNIT_COST. Only rows with ItemActive=1 are
        ' loaded.
        SqlText = "select ItemCode as Product_Code, ItemName as Product_Name, ItemThickness, ItemCategory, ItemGrade, ItemStockInHand as PRODUCT_STOCK_IN_HAND, ItemUnitCost as PRODUCT_UNIT_COST, ItemUnitVatP as PRODUCT_VAT, ItemSalesPrice as PRODUCT_SALES_PRICE from scm_Items Where ItemActive=1"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        ' Clearing first stops Fill from appending a second copy of every item when the list is
        ' reloaded, for example after each final save.
        If Not ds.Tables("RECEIVINGPRODUCT") Is Nothing Then ds.Tables("RECEIVINGPRODUCT").Clear()
        da.Fill(ds, "RECEIVINGPRODUCT")
        ' The combo is filled from the refreshed table using the Product_Name and Product_Code
        ' columns.
        PopulateComboV2(ComboBoxProductName, ds.Tables("RECEIVINGPRODUCT"), "Product_Name", "Product_Code")
    End Sub
End Class
