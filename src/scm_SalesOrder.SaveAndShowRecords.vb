Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_SalesOrder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a saved sales order by joining its header to its items, fills the header controls from
    ''' row 0 and copies each item that has a product name into the grid. Unlike the quotation load,
    ''' most text fields are joined with "" so a null column shows as empty text; the date pickers
    ''' take their columns as they are.
    ''' </summary>
    Private Sub ShowExistingRecords(ByVal SalesOrderNumber As String)

        Try
            SqlText = "select * from [scm_SalesOrder] inner join [scm_SalesOrderItems] on [scm_SalesOrder].[SalesOrderNumber]=[scm_SalesOrderItems].[SalesOrderNumber] Where [scm_SalesOrder].[SalesOrderNumber]=?"
            cmd = New OleDb.OleDbCommand(SqlText, Conn)
            ' Nothing is sent as "" so the single placeholder always has a value. The name given
            ' here has no effect, since the value is matched to the ? by position.
            cmd.Parameters.AddWithValue("@SalesOrderNumber", If(SalesOrderNumber, ""))
            da.SelectCommand = cmd
            ds.EnforceConstraints = False
            ' The "ExitsingRecords" table is the same one ShowQuotationRecords fills, so this
            ' Clear also drops any quotation rows loaded earlier.
            If Not ds.Tables("ExitsingRecords") Is Nothing Then
                ds.Tables("ExitsingRecords").Clear()
            End If
            da.Fill(ds, "ExitsingRecords")
            DataGridView1.Rows.Clear()

            If ds.Tables("ExitsingRecords").Rows.Count > 0 Then
                With ds.Tables("ExitsingRecords")
                    TextBoxSalesOrderTo.Text = .Rows(0)("SalesOrderTo") & ""
                    TextBoxSalesOrderToContactPerson.Text = .Rows(0)("SalesOrderToContactPerson") & ""
                    TextBoxSalesOrderToContactNo.Text = .Rows(0)("SalesOrderToContactNo") & ""
                    TextBoxSalesOrderToEmail.Text = .Rows(0)("SalesOrderToEmail") & ""
                    TextBoxSalesOrderTermsAndCondition.Text = .Rows(0)("SalesOrderTermsAndCondition") & ""
                    TextBoxSalesOrderToAddress.Text = .Rows(0)("SalesOrderToAddress") & ""
                    DateTimePickerSalesOrderDate.Value = .Rows(0)("SalesOrderDate")
                    TextBoxSalesOrderNote.Text = .Rows(0)("SalesOrderNote") & ""
                    TextBoxSalesOrderPreparedBy.Text = .Rows(0)("SalesOrderPreparedBy") & ""
                    ComboBoxSalesOrderStatus.Text = .Rows(0)("SalesOrderStatus") & ""
                    TextBoxSalesOrderApprovedBy.Text = .Rows(0)("SalesOrderApprovedBy") & ""
                    DateTimePickerSalesOrderShipmentDate.Value = .Rows(0)("SalesOrderShipmentDate")
                    TextBoxVat.Text = .Rows(0)("SalesOrderVAT") & ""
                    TextBoxTax.Text = .Rows(0)("SalesOrderTax") & ""
                    TextBoxOtherCost.Text = .Rows(0)("SalesOrderOtherCost") & ""
                    TextBoxDiscount.Text = .Rows(0)("SalesOrderDiscount") & ""
                    TextBoxTotalAmount.Text = .Rows(0)("SalesOrderSubTotal") & ""
                    TextBoxTotal.Text = .Rows(0)("SalesOrderTotalCost") & ""
                    TextBoxNetPayable.Text = .Rows(0)("SalesOrderNetPayable") & ""
                    TextBoxRefPO.Text = .Rows(0)("RefPO") & ""
                    DateTimePickerPODate.Value = .Rows(0)("PODate")
                    TextBoxTradeTerms.Text = .Rows(0)("TradeTerms") & ""
                    ' If setting this text changes the selected bank,
                    ' ComboBoxBankName_SelectedIndexChanged reloads the account list while
                    ' DisplayStatus is 1. The stored branch and address are then written by the
                    ' lines below.
                    ComboBoxBankName.Text = .Rows(0)("BankName") & ""
                    TextBoxBankBranch.Text = .Rows(0)("BankBranch") & ""
                    TextBoxBankAddress.Text = .Rows(0)("BankAddress") & ""
                    ComboBoxBankACNo.Text = .Rows(0)("BankACNo") & ""
                    TextBoxBankSwiftCode.Text = .Rows(0)("BankSwiftCode") & ""
                    ComboBoxSalesPerson.Text = .Rows(0)("SalesParson") & ""
                    TextBoxCheckedBy.Text = .Rows(0)("CheckedBy") & ""
                    ' i is the grid row index, kept apart from Counter because item rows with no
                    ' product name are skipped.
                    Dim i As Integer = 0
                    For Counter As Integer = 0 To ds.Tables("ExitsingRecords").Rows.Count - 1
                        If .Rows(Counter)("ProductName") <> "" Then
                            DataGridView1.Rows.Add()
                            DataGridView1.Item("dgvProductName", i).Value = .Rows(Counter)("ProductName")
                            DataGridView1.Item("StyleNo", i).Value = .Rows(Counter)("StyleNo")
                            DataGridView1.Item("StockQuantity", i).Value = .Rows(Counter)("StockQuantity")
                            DataGridView1.Item("Qty", i).Value = .Rows(Counter)("OrderQuantity")
                            DataGridView1.Item("InventoryDetails", i).Value = .Rows(Counter)("InventoryDetails")
                            DataGridView1.Item("Unit", i).Value = .Rows(Counter)("Unit")
                            DataGridView1.Item("AMOUNT", i).Value = .Rows(Counter)("Rate")
                            DataGridView1.Item("Total", i).Value = .Rows(Counter)("Total")
                            DataGridView1.Item("Remarks", i).Value = .Rows(Counter)("Remarks")
                            ' Unlike the quotation load, the PO number and both delivery dates
                            ' come from the stored item row rather than defaults.
                            DataGridView1.Item("POOrderNo", i).Value = .Rows(Counter)("POOrderNo")
                            DataGridView1.Item("BuyerProposedDeliveryDate", i).Value = .Rows(Counter)("BuyerProposedDeliveryDate")
                            DataGridView1.Item("FactoryProposedDeliveryDate", i).Value = .Rows(Counter)("FactoryProposedDeliveryDate")
                            ' StyleGroup and StyleSubGroup are not stored on the item. Each is
                            ' looked up from scm_Styles by the row's StyleNo, one query per field
                            ' per line.
                            DataGridView1.Item("StyleGroup", i).Value = GetSingleData("scm_Styles", "StyleGroup", "Select top 1 StyleGroup from scm_Styles Where StyleNo='" & .Rows(Counter)("StyleNo") & "'")
                            DataGridView1.Item("StyleSubGroup", i).Value = GetSingleData("scm_Styles", "StyleSubGroup", "Select top 1 StyleSubGroup from scm_Styles Where StyleNo='" & .Rows(Counter)("StyleNo") & "'")
                            i = i + 1
                        End If
                    Next
                End With

            End If

        Catch ex As Exception
            ' An error shows only its message, and any grid lines added before it stay.
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the form, asks for confirmation and then takes a new order number from getGRN. It
    ''' builds one header INSERT and one item INSERT for each qualifying grid row, runs them all as
    ''' a single command inside a transaction, then shows the new number and prints it.
    ''' </summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        Dim SqlMasterText As String
        Dim SqlDetailsText As String
        Dim rowsaffected As Integer
        ' The command text given here is replaced before the command runs.
        Dim Cmd1 As New OleDb.OleDbCommand(SqlText, Conn)
        Dim SKU As String = ""
        Dim GMS As String = ""
        Dim GrnNo As Integer = 0
        SingleQuoteReplace(Me)


        If NotValidData() Then
            Exit Sub
        End If

        If MessageBox.Show("Do you want to create new SalesOrder?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = vbNo Then
            Exit Sub
        End If
        ' The number is taken only after the user confirms, so a cancelled save never calls
        ' getGRN.
        GrnNo = getGRN()
        'SalesOrderNumber
        SqlMasterText = "INSERT INTO scm_SalesOrder ([SalesOrderNumber],[SalesOrderTo],[SalesOrderDate],[SalesOrderPreparedBy],[SalesOrderPreparedByDesignation],[SalesOrderPreparedByDepartment],[SalesOrderStatus],[SalesOrderApprovedBy],[SalesOrderNote],[EntryOn],[EntryBy],[SalesOrderToAddress],[SalesOrderToEmail],[SalesOrderToContactPerson],[SalesOrderToContactNo],[SalesOrderShipmentDate],[SalesOrderTermsAndCondition],[SalesOrderSubTotal],[SalesOrderVAT],[SalesOrderTax],[SalesOrderOtherCost],[SalesOrderTotalCost],[SalesOrderDiscount],[SalesOrderNetPayable],[SalesOrderBranch],[SalesOrderLocation],[RefPO],[PODate],[TradeTerms],[BankName],[BankBranch],[BankAddress],[BankACNo],[BankSwiftCode],[SalesParson],[CheckedBy]) VALUES " & _
       "('" & GrnNo & "',N'" & TextBoxSalesOrderTo.Text & "','" & DateTimePickerSalesOrderDate.Value.Date & "','" & TextBoxSalesOrderPreparedBy.Text & "','" & TextBoxSalesOrderPreparedByDesignation.Text & "','" & TextBoxSalesOrderPreparedByDepartment.Text & "','" & ComboBoxSalesOrderStatus.Text & "','" & TextBoxSalesOrderApprovedBy.Text & "',N'" & TextBoxSalesOrderNote.Text & "',getdate(),'" & UserName & "',N'" & _
         TextBoxSalesOrderToAddress.Text & "','" & TextBoxSalesOrderToEmail.Text & "','" & TextBoxSalesOrderToContactPerson.Text & "','" & TextBoxSalesOrderToContactNo.Text & "','" & DateTimePickerSalesOrderShipmentDate.Value.Date & "',N'" & TextBoxSalesOrderTermsAndCondition.Text & "','" & Val(TextBoxTotalAmount.Text.Replace(",", "")) & "','" & Val(TextBoxVat.Text.Replace(",", "")) & "','" & Val(TextBoxTax.Text.Replace(",", "")) & "','" & Val(TextBoxOtherCost.Text.Replace(",", "")) & "','" & Val(TextBoxTotal.Text.Replace(",", "")) & "','" & Val(TextBoxDiscount.Text.Replace(",", "")) & "','" & Val(TextBoxNetPayable.Text.Replace(",", "")) & "','" & ComboBoxBranch.Text & "','" & ComboBoxLocation.Text & "','" & TextBoxRefPO.Text & "','" & DateTimePickerPODate.Value.Date & "',N'" & TextBoxTradeTerms.Text & "','" & ComboBoxBankName.Text & "','" & TextBoxBankBranch.Text & "','" & TextBoxBankAddress.Text & "','" & ComboBoxBankACNo.Text & "','" & TextBoxBankSwiftCode.Text & "','" & ComboBoxSalesPerson.Text & "',N'" & TextBoxCheckedBy.Text & "');"

        ' Header values are written into the SQL text directly. Item values go through ?
        ' parameters, which are added to Cmd1 in the order their placeholders appear after the
        ' header.
        SqlDetailsText = ""

        ' Rows.Count - 2 leaves out the last grid row. A row is saved only if it has a product
        ' name and a style number and its Qty is numeric, so a row with Qty "abc" is skipped.
        For i = 0 To Me.DataGridView1.Rows.Count - 2
            If Me.DataGridView1.Item("dgvProductName", i).Value <> "" And Me.DataGridView1.Item("StyleNo", i).Value <> "" And IsNumeric(Me.DataGridView1.Item("Qty", i).Value) Then
                ' The order number goes in as literal text, and the other 13 values are
                ' placeholders.
                SqlDetailsText = SqlDetailsText & "INSERT INTO [scm_SalesOrderItems]([SalesOrderNumber],[ProductName],[StyleNo],[InventoryDetails],[Unit],[StockQuantity],[OrderQuantity],[Rate],[Total],[Remarks],[POOrderNo],[BuyerProposedDeliveryDate],[FactoryProposedDeliveryDate],[SN]) VALUES" & _
               "('" & GrnNo & "',?,?,?,?,?,?,?,?,?,?,?,?,?);"
                ' This list must follow the INSERT's column order. Qty fills OrderQuantity, AMOUNT
                ' fills Rate, and SN takes the grid's own numbering.
                For Each ColumnName As String In New String() {"dgvProductName", "StyleNo", "InventoryDetails", "Unit", "StockQuantity", "Qty", "AMOUNT", "Total", "Remarks", "POOrderNo", "BuyerProposedDeliveryDate", "FactoryProposedDeliveryDate", "SN"}
                    Cmd1.Parameters.AddWithValue("?", CellText(Me.DataGridView1.Item(ColumnName, i).Value))
                Next
            End If

        Next

        ' When no row qualifies, nothing is written, not even the header.
        If SqlDetailsText = "" Then
            MessageBox.Show("Provide Order Quantity", belnelor)
            Exit Sub
        End If

        Cmd1.CommandType = CommandType.Text
        Cmd1.CommandText = SqlMasterText & SqlDetailsText
        ' The connection is opened here and closed on both the success and the error path.
        Conn.Open()
        Try
            Cmd1.Transaction = Conn.BeginTransaction()
            rowsaffected = Cmd1.ExecuteNonQuery()
            ' The commit is reached only after every statement has run. On an error the rollback
            ' keeps both the header and the items out of the database.
            Cmd1.Transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            If Cmd1.Transaction IsNot Nothing Then Cmd1.Transaction.Rollback()
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        TextBoxSalesOrderTo.Focus()


        ' The new number is shown before printing, so PrintReport uses it.
        TextBoxSalesOrderNumber.Text = GrnNo
        PrintReport(TextBoxSalesOrderNumber.Text)
    End Sub

    ''' <summary>
    ''' Joining with "" turns Nothing or DBNull into "" and gives numbers and dates as their text
    ''' form.
    ''' </summary>
    Private Function CellText(ByVal value As Object) As String
        Return CStr("" & value)
    End Function

    ''' <summary>
    ''' Clearing the grid raises RowsRemoved, and clearing the VAT, tax, other cost and discount
    ''' boxes each runs recalculateAmount(-1), so the totals are recomputed from the emptied grid.
    ''' Clearing TextBoxQuotationNumber also runs ShowQuotationRecords with "". Dates, RefPO,
    ''' TradeTerms, the prepared-by designation and department, and the percent boxes keep their
    ''' values.
    ''' </summary>
    Private Sub ButtonNew_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        TextBoxSalesOrderNumber.Text = ""
        DataGridView1.Rows.Clear()
        TextBoxVat.Text = ""
        TextBoxSalesOrderApprovedBy.Text = ""
        TextBoxSalesOrderNote.Text = ""
        TextBoxSalesOrderPreparedBy.Text = ""
        ComboBoxSalesOrderStatus.Text = ""
        TextBoxSalesOrderTo.Text = ""
        TextBoxSalesOrderToAddress.Text = ""
        TextBoxSalesOrderToEmail.Text = ""
        TextBoxSalesOrderToContactPerson.Text = ""
        TextBoxSalesOrderToContactNo.Text = ""
        TextBoxTax.Text = ""
        TextBoxOtherCost.Text = ""
        TextBoxDiscount.Text = ""
        TextBoxSalesOrderTermsAndCondition.Text = ""
        ComboBoxSalesPerson.Text = ""
        ComboBoxBankName.Text = ""
        ComboBoxBankACNo.Text = ""
        TextBoxBankAddress.Text = ""
        TextBoxBankBranch.Text = ""
        TextBoxBankSwiftCode.Text = ""
        TextBoxQuotationNumber.Text = ""
        TextBoxCheckedBy.Text = ""
    End Sub

    ''' <summary>
    ''' The To date is extended to 23:59:59.999, so orders from any time on that day are included.
    ''' Both bounds are put into the SQL as text. The chosen row comes back through gSearchValue,
    ''' which ButtonSearch_GotFocus reads.
    ''' </summary>
    Private Sub ButtonSearch_Click(sender As Object, e As EventArgs) Handles ButtonSearch.Click
        Dim GeneralSearch As New FormGeneralSearch
        gSearchValue = ""
        SqlText = "select [SalesOrderNumber],[RefPo],[SalesOrderTo],[SalesOrderDate],[SalesOrderPreparedBy],[SalesOrderPreparedByDesignation],[SalesOrderPreparedByDepartment],[SalesOrderStatus],[SalesOrderApprovedBy],[SalesOrderNote],[EntryOn],[EntryBy],[SalesOrderToAddress],[SalesOrderToEmail],[SalesOrderToContactPerson],[SalesOrderToContactNo],[SalesOrderShipmentDate],[SalesOrderTermsAndCondition],[SalesOrderSubTotal],[SalesOrderVAT],[SalesOrderTax],[SalesOrderOtherCost],[SalesOrderTotalCost],[SalesOrderDiscount],[SalesOrderNetPayable],[SalesOrderBranch],[SalesOrderLocation],[RefPO],[PODate],[TradeTerms],[BankName],[BankBranch],[BankAddress],[BankACNo],[BankSwiftCode],[SalesParson],coalesce(CheckedBy,'') as CheckedBy from [scm_SalesOrder] where [SalesOrderDate]>='" & DateTimePickerDateFrom.Value.Date & "' and [SalesOrderDate]<='" & CDate(DateTimePickerDateTo.Value.Date & " 23:59:59.999") & "'"

        GeneralSearch.Text = "SalesOrder_List_" & Now.ToString
        GeneralSearch.ComboBoxNoofColumns.Text = 7
        GeneralSearch.PassQuery(SqlText)
    End Sub

    ''' <summary>
    ''' DisplayStatus becomes 1 only once the form is shown. Until then, the bank combo handlers and
    ''' the grid's CellValueChanged do nothing while controls are being filled during loading.
    ''' </summary>
    Private Sub FilterInventoryManagement_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        DisplayStatus = 1
    End Sub


    Private Sub ButtonSearch_GotFocus(sender As Object, e As EventArgs) Handles ButtonSearch.GotFocus
        ' With a pick such as "1024#x", only "1024" reaches the order number box. The clear that
        ' follows stops focusing the button again from reusing the same pick.
        gSearchValue = gSearchValue + "#"

        Me.TextBoxSalesOrderNumber.Text = gSearchValue.Split("#")(0)
        gSearchValue = ""

        If Me.TextBoxSalesOrderNumber.Text <> "" Then
            Me.TextBoxSalesOrderNumber.Focus()

        End If
    End Sub

End Class
