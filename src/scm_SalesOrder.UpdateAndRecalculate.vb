' Edits and saves an existing sales order on a Windows form, and keeps the order's line totals,
' VAT, tax, grand total and net payable in step as the grid or the charge boxes change.
' ButtonUpdate_Click builds one batched OleDb command on the shared Conn. That command deletes the
' order's item rows, updates the header and reinserts each non-empty grid row, all inside one
' transaction. Grid edits flow through recalculateqty and charge-box edits through
' recalculateAmount. A change to the subtotal box recomputes VAT and tax from their percent boxes,
' and that in turn triggers recalculateAmount again.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class scm_SalesOrder
    Inherits System.Windows.Forms.Form

    Private Sub ButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdate.Click
        Dim UpdateQuery As String
        Dim TransactionSuccess As Integer
        ' The SqlText passed here is replaced at the end by the built batch. Every parameter is
        ' collected on this one command, and OleDb binds "?" placeholders by position, so the "@p"
        ' names do nothing. The AddWithValue order must match the placeholder order across the
        ' delete, the update and each insert exactly.
        Dim cmdDelete As New OleDbCommand(SqlText, Conn)
        Dim OldSalesOrderNumber As String = ""
        Dim SalesOrderItemsInsert As String = ""
        Dim SalesOrderNumber As Integer = 0
        If NotValidData() Then Exit Sub
        ' Looks up the order's EntryOn value only to test that the order exists. An empty result
        ' is treated as no such order.
        OldSalesOrderNumber = GetSingleData("scm_SalesOrder", "EntryOn", "select [EntryOn] from [scm_SalesOrder]  Where [SalesOrderNumber]='" & TextBoxSalesOrderNumber.Text.Replace("'", "''") & "'")

        If OldSalesOrderNumber = "" Then
            MessageBox.Show("SalesOrder number is not exists, please provide proper number.")
            TextBoxSalesOrderNumber.Focus()
            Exit Sub
        End If

        If MessageBox.Show("SalesOrder number already exists, do you want to edit?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
        ' A non-numeric order number throws here. The parsed number is written back to the text
        ' box after a save, so text such as "0042" comes back as "42".
        SalesOrderNumber = CType(TextBoxSalesOrderNumber.Text, Integer)
        UpdateQuery = " Delete from scm_SalesOrderItems Where [SalesOrderNumber]=?;"
        ' Binds the Delete's single placeholder and must be added before any update parameter.
        cmdDelete.Parameters.AddWithValue("@p", TextBoxSalesOrderNumber.Text)
        UpdateQuery = UpdateQuery & "UPDATE scm_SalesOrder SET [SalesOrderDate]=?,[SalesOrderTo]=?,[SalesOrderPreparedBy]=?,[SalesOrderPreparedByDesignation]=?,[SalesOrderPreparedByDepartment]=?,[SalesOrderStatus]=?,[UpdateBy]=?,UpdateOn=getdate(),[SalesOrderApprovedBy]=?,[SalesOrderNote]=?,[SalesOrderToAddress]=?,SalesOrderToEmail=?,SalesOrderToContactPerson=?,SalesOrderToContactNo=?,SalesOrderShipmentDate=?,SalesOrderTermsAndCondition=?,SalesOrderSubTotal=?,SalesOrderVAT=?,SalesOrderTax=?,SalesOrderOtherCost=?,SalesOrderTotalCost=?,SalesOrderDiscount=?,SalesOrderNetPayable=?,SalesOrderBranch=?,SalesOrderLocation=?,RefPO=?,PODate=?,TradeTerms=?,BankName=?,BankBranch=?,BankAddress=?,BankACNo=?,BankSwiftCode=?,SalesParson=?,CheckedBy=? WHERE [SalesOrderNumber]=?;"
        ' These parameters fill the update's 35 placeholders in order, including the final WHERE
        ' value. For example, two item rows give 1 + 35 + 28 = 64 parameters in total.
        With cmdDelete.Parameters
            .AddWithValue("@p", DateTimePickerSalesOrderDate.Value.Date)
            .AddWithValue("@p", TextBoxSalesOrderTo.Text)
            .AddWithValue("@p", TextBoxSalesOrderPreparedBy.Text)
            .AddWithValue("@p", TextBoxSalesOrderPreparedByDesignation.Text)
            .AddWithValue("@p", TextBoxSalesOrderPreparedByDepartment.Text)
            .AddWithValue("@p", ComboBoxSalesOrderStatus.Text)
            .AddWithValue("@p", Convert.ToString(UserName))
            .AddWithValue("@p", TextBoxSalesOrderApprovedBy.Text)
            .AddWithValue("@p", TextBoxSalesOrderNote.Text)
            .AddWithValue("@p", TextBoxSalesOrderToAddress.Text)
            .AddWithValue("@p", TextBoxSalesOrderToEmail.Text)
            .AddWithValue("@p", TextBoxSalesOrderToContactPerson.Text)
            .AddWithValue("@p", TextBoxSalesOrderToContactNo.Text & " ")
            .AddWithValue("@p", DateTimePickerSalesOrderShipmentDate.Value.Date)
            .AddWithValue("@p", TextBoxSalesOrderTermsAndCondition.Text)
            ' Removes thousands separators before Val, so "1,234.50" becomes 1234.5. Val stops at
            ' the first character it cannot read as a number. SubTotal comes from
            ' TextBoxTotalAmount.
            .AddWithValue("@p", Val(TextBoxTotalAmount.Text.Replace(",", "")))
            .AddWithValue("@p", Val(TextBoxVat.Text.Replace(",", "")))
            .AddWithValue("@p", Val(TextBoxTax.Text.Replace(",", "")))
            .AddWithValue("@p", Val(TextBoxOtherCost.Text.Replace(",", "")))
            .AddWithValue("@p", Val(TextBoxTotal.Text.Replace(",", "")))
            .AddWithValue("@p", Val(TextBoxDiscount.Text.Replace(",", "")))
            .AddWithValue("@p", Val(TextBoxNetPayable.Text.Replace(",", "")))
            .AddWithValue("@p", ComboBoxBranch.Text)
            .AddWithValue("@p", ComboBoxLocation.Text)
            .AddWithValue("@p", TextBoxRefPO.Text)
            .AddWithValue("@p", DateTimePickerPODate.Value.Date)
            .AddWithValue("@p", TextBoxTradeTerms.Text)
            .AddWithValue("@p", ComboBoxBankName.Text)
            .AddWithValue("@p", TextBoxBankBranch.Text)
            .AddWithValue("@p", TextBoxBankAddress.Text)
            .AddWithValue("@p", ComboBoxBankACNo.Text)
            .AddWithValue("@p", TextBoxBankSwiftCode.Text)
            .AddWithValue("@p", ComboBoxSalesPerson.Text)
            .AddWithValue("@p", TextBoxCheckedBy.Text)
            .AddWithValue("@p", TextBoxSalesOrderNumber.Text)
        End With

        ' Stops one short of Rows.Count. In a grid that lets users add rows, that skips the blank
        ' new row at the end.
        For i As Integer = 0 To DataGridView1.Rows.Count - 2
            ' Rows with no product name add neither SQL nor parameters, which keeps placeholders
            ' and parameters aligned.
            If DataGridView1.Item("dgvProductName", i).Value <> "" Then
                SalesOrderItemsInsert += "INSERT INTO [scm_SalesOrderItems]([SalesOrderNumber],[ProductName],[StyleNo],[InventoryDetails],[Unit],[StockQuantity],[OrderQuantity],[Rate],[Total],[Remarks],[POOrderNo],[BuyerProposedDeliveryDate],[FactoryProposedDeliveryDate],[SN]) VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?);"
                cmdDelete.Parameters.AddWithValue("@p", TextBoxSalesOrderNumber.Text)
                ' Grid columns map to the insert columns in order: "Qty" goes to OrderQuantity and
                ' "AMOUNT" goes to Rate. Each value is sent as text.
                For Each ColumnName As String In New String() {"dgvProductName", "StyleNo", "InventoryDetails", "Unit", "StockQuantity", "Qty", "AMOUNT", "Total", "Remarks", "POOrderNo", "BuyerProposedDeliveryDate", "FactoryProposedDeliveryDate", "SN"}
                    cmdDelete.Parameters.AddWithValue("@p", Convert.ToString(DataGridView1.Item(ColumnName, i).Value))
                Next
            End If
        Next

        cmdDelete.CommandType = CommandType.Text
        cmdDelete.CommandText = UpdateQuery & SalesOrderItemsInsert
        Conn.Open()
        Try
            ' The delete, update and inserts commit or roll back together. A failed insert
            ' therefore does not leave the order without its items.
            cmdDelete.Transaction = Conn.BeginTransaction()
            TransactionSuccess = cmdDelete.ExecuteNonQuery
            cmdDelete.Transaction.Commit()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            If cmdDelete.Transaction IsNot Nothing Then cmdDelete.Transaction.Rollback()
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        TextBoxSalesOrderTo.Focus()
        ' Only reached after a commit, because the Catch block exits the method.
        TextBoxSalesOrderNumber.Text = SalesOrderNumber
        PrintReport(TextBoxSalesOrderNumber.Text)
    End Sub


    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' Edits to the header row (index -1) are ignored. Recalculation also only runs while
        ' DisplayStatus is 1.
        If e.RowIndex <> -1 And DisplayStatus = 1 Then
            Call recalculateqty(e.RowIndex, e.ColumnIndex)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the edited row's Total as Qty × AMOUNT, then sums quantity and Total over every
    ''' grid row. The sums go into the total boxes, and the grand total and net payable are derived
    ''' from them. For example, Qty 3 with AMOUNT 12.5 gives a Total of 37.5.
    ''' </summary>
    Private Sub recalculateqty(ByVal rindex As Integer, ByVal colindex As Integer)
        Dim QtySum As Double = 0
        Dim AmoutSum As Double = 0
        Dim QtyCurrent As Double = 0
        Dim TotalCurrent As Double = 0
        Dim UnitPriceCurrent As Double = 0
        Dim i As Integer
        With DataGridView1
            Try
                ' With an empty grid, the totals reset and VAT is cleared, and the grand total and
                ' net payable boxes are left as they were.
                If .Rows.Count < 1 Then
                    TextBoxTotalQuantity.Text = QtySum
                    TextBoxTotalAmount.Text = AmoutSum.ToString("N2")
                    TextBoxVat.Text = ""
                    Exit Sub
                End If

                If rindex <> -1 Then
                    QtyCurrent = Val(.Item("Qty", rindex).Value)
                    UnitPriceCurrent = Val(.Item("AMOUNT", rindex).Value)
                    ' Writing Total raises CellValueChanged again, which re-enters this method.
                    ' The equality check stops that loop on the second pass, once the cell already
                    ' holds the same Double.
                    If Not Equals(DataGridView1.Item("Total", rindex).Value, QtyCurrent * UnitPriceCurrent) Then DataGridView1.Item("Total", rindex).Value = QtyCurrent * UnitPriceCurrent
                End If

                For i = 0 To .Rows.Count - 1
                    ' A non-numeric Qty counts as 0. Total is added unchecked, so an unusable
                    ' value lands in the Catch block and the partial sums are still written below.
                    QtySum = QtySum + IIf(IsNumeric(.Item("Qty", i).Value) = True, .Item("Qty", i).Value, 0)
                    AmoutSum = AmoutSum + .Item("Total", i).Value
                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message, belnelor)
            End Try
        End With

        TextBoxTotalQuantity.Text = QtySum
        ' Written without the "N2" format used above. Setting this text fires
        ' TextBoxTotalAmount_TextChanged, which recomputes VAT and tax.
        TextBoxTotalAmount.Text = AmoutSum
        TextBoxTotal.Text = Val(TextBoxTotalAmount.Text) + Val(TextBoxVat.Text.Replace(",", "")) + Val(TextBoxTax.Text.Replace(",", "")) + Val(TextBoxOtherCost.Text.Replace(",", ""))
        ' Net payable is the grand total minus the discount. For example, subtotal 100, VAT 15,
        ' tax 5, other cost 0 and discount 10 give a total of 120 and a net payable of 110.
        TextBoxNetPayable.Text = Val(TextBoxTotalAmount.Text) + Val(TextBoxVat.Text.Replace(",", "")) + Val(TextBoxTax.Text.Replace(",", "")) + Val(TextBoxOtherCost.Text.Replace(",", "")) - Val(TextBoxDiscount.Text.Replace(",", ""))
    End Sub

    ''' <summary>
    ''' Called with -1 from the charge boxes, so only the sum runs. Unlike recalculateqty, it skips
    ''' the last grid row. It recalculates from the grid rather than from TextBoxTotalAmount's text.
    ''' </summary>
    Private Sub recalculateAmount(ByVal rindex As Integer)
        Try
            Dim AmoutSum As Double = 0
            Dim i As Integer
            With DataGridView1
                Try
                    If rindex <> -1 Then
                        ' AMOUNT is multiplied without Val, so an empty or non-numeric price
                        ' throws and is reported by the inner Catch.
                        .Item("Total", rindex).Value = Val(.Item("Qty", rindex).Value) * .Item("AMOUNT", rindex).Value
                    End If

                    For i = 0 To .Rows.Count - 2
                        AmoutSum = AmoutSum + .Item("Total", i).Value
                    Next
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End With
            ' Setting this text restarts the VAT and tax chain, which calls this method again. The
            ' chain ends because a TextBox raises TextChanged only when its text actually changes.
            TextBoxTotalAmount.Text = AmoutSum
            TextBoxTotal.Text = AmoutSum + Val(TextBoxVat.Text.Replace(",", "")) + Val(TextBoxTax.Text.Replace(",", "")) + Val(TextBoxOtherCost.Text.Replace(",", ""))
            TextBoxNetPayable.Text = AmoutSum + Val(TextBoxVat.Text.Replace(",", "")) + Val(TextBoxTax.Text.Replace(",", "")) + Val(TextBoxOtherCost.Text.Replace(",", "")) - Val(TextBoxDiscount.Text.Replace(",", ""))
        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try
    End Sub

    Private Sub TextBoxVAT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxVat.TextChanged
        recalculateAmount(-1)
    End Sub

    Private Sub TextBoxShippingCost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTax.TextChanged
        recalculateAmount(-1)
    End Sub

    Private Sub TextBoxDiscount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDiscount.TextChanged
        recalculateAmount(-1)
    End Sub

    Private Sub TextBoxOtherCost_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxOtherCost.TextChanged
        recalculateAmount(-1)
    End Sub

    Private Sub DateTimePickerSalesOrderDate_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePickerSalesOrderDate.ValueChanged
        ' Each change of the order date resets the shipment date to seven days later, overwriting
        ' any date picked by hand.
        DateTimePickerSalesOrderShipmentDate.Value = DateTimePickerSalesOrderDate.Value.AddDays(7)
    End Sub

    Private Sub ComboBoxCustomer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCustomer.SelectedIndexChanged
        ' The parameter name is ignored, and the value binds to the single "?" by position.
        SqlText = "Select * from Customer Where CUSTOMER_NAME=?"
        cmd = New OleDbCommand(SqlText, Conn)
        cmd.Parameters.AddWithValue("@CustomerName", ComboBoxCustomer.Text)
        da.SelectCommand = cmd
        ds.EnforceConstraints = False
        ' Clearing the cached table first makes Fill replace the earlier customer's rows instead
        ' of appending to them.
        If ds.Tables("SalesOrderCustomer") IsNot Nothing Then
            ds.Tables("SalesOrderCustomer").Clear()
        End If

        da.Fill(ds, "SalesOrderCustomer")

        ' An unknown customer blanks every field filled below.
        If ds.Tables("SalesOrderCustomer").Rows.Count = 0 Then
            TextBoxSalesOrderTo.Text = ""
            TextBoxSalesOrderToAddress.Text = ""
            TextBoxSalesOrderToEmail.Text = ""
            TextBoxSalesOrderToContactPerson.Text = ""
            TextBoxSalesOrderToContactNo.Text = ""
            TextBoxSalesOrderTermsAndCondition.Text = ""
            TextBoxTradeTerms.Text = ""
        Else
            ' If several customers share the name, only the first returned row is used.
            TextBoxSalesOrderTo.Text = Convert.ToString(ds.Tables("SalesOrderCustomer").Rows(0).Item("Customer_Name"))
            TextBoxSalesOrderToAddress.Text = Convert.ToString(ds.Tables("SalesOrderCustomer").Rows(0).Item("ContactPersonAddress"))
            TextBoxSalesOrderToEmail.Text = Convert.ToString(ds.Tables("SalesOrderCustomer").Rows(0).Item("CUSTOMER_EMAIL"))
            TextBoxSalesOrderToContactPerson.Text = Convert.ToString(ds.Tables("SalesOrderCustomer").Rows(0).Item("ContactPerson"))
            TextBoxSalesOrderToContactNo.Text = Convert.ToString(ds.Tables("SalesOrderCustomer").Rows(0).Item("CUSTOMER_MOBILE"))
            TextBoxSalesOrderTermsAndCondition.Text = Convert.ToString(ds.Tables("SalesOrderCustomer").Rows(0).Item("TermsAndConditions"))
            TextBoxTradeTerms.Text = Convert.ToString(ds.Tables("SalesOrderCustomer").Rows(0).Item("TradeTerms"))
        End If
    End Sub

    Private Sub InventoryPriceSalesOrder_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Empties both shared datasets when the form is disposed.
        dsSales.Tables.Clear()
        ds.Tables.Clear()
    End Sub

    Private Sub TextBoxVATPercent_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxVATParcent.TextChanged
        ' VAT is the subtotal × percent / 100, so 2,000 at 15 gives 300. Thousands separators are
        ' removed from the subtotal but not from the percent.
        TextBoxVat.Text = Val(TextBoxTotalAmount.Text.Replace(",", "")) * Val(TextBoxVATParcent.Text) * 0.01
    End Sub

    Private Sub TextBoxTaxP_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxTaxParcent.TextChanged
        TextBoxTax.Text = Val(TextBoxTotalAmount.Text.Replace(",", "")) * Val(TextBoxTaxParcent.Text) * 0.01
    End Sub

    Private Sub TextBoxTotalAmount_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxTotalAmount.TextChanged
        ' A new subtotal reapplies both stored percentages, so VAT and tax follow grid edits
        ' without the percent boxes being touched.
        TextBoxVat.Text = Val(TextBoxTotalAmount.Text.Replace(",", "")) * Val(TextBoxVATParcent.Text) * 0.01
        TextBoxTax.Text = Val(TextBoxTotalAmount.Text.Replace(",", "")) * Val(TextBoxTaxParcent.Text) * 0.01
    End Sub

    Private Sub ButtonQuotation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQuotation.Click
        Dim FormSearch As New FormGeneralSearch

        ' Cleared so that a value left from an earlier search is not read back as this one's
        ' result.
        gSearchValue = ""
        ' Covers the whole of the DTPTo day by comparing below the start of the next day. Both
        ' dates are put into the SQL as text.
        FormSearch.PassQuery("select [QuotationNumber],[QuotationTo],[QuotationDate],[QuotationPreparedBy],[QuotationPreparedByDesignation],[QuotationPreparedByDepartment],[QuotationStatus],[QuotationApprovedBy],[QuotationNote],[EntryOn],[EntryBy],[QuotationToAddress],[QuotationToEmail],[QuotationToContactPerson],[QuotationToContactNo],[QuotationValidTill],[QuotationTermsAndCondition],[QuotationSubTotal],[QuotationVAT],[QuotationTax],[QuotationOtherCost],[QuotationTotalCost],[QuotationDiscount],[QuotationNetPayable],[QuotationBranch],[QuotationLocation] from [scm_Quotation] where [QuotationDate]>='" & DTPFrom.Value.Date & "' and [QuotationDate]<'" & DTPTo.Value.Date.AddDays(1) & "'")
    End Sub

    Private Sub ButtonQuotation_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQuotation.GotFocus
        ' Adding "#" means Split always returns at least one element, even when the search
        ' returned nothing. The first "#"-separated field is taken as the quotation number.
        gSearchValue += "#"
        TextBoxQuotationNumber.Text = gSearchValue.Split("#"c)(0)
        ' Cleared so that a later focus on the button does not reload the same quotation.
        gSearchValue = ""
        If TextBoxQuotationNumber.Text <> "" Then
            TextBoxQuotationNumber.Focus()
        End If
    End Sub

    Private Sub TextBoxQuotationNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxQuotationNumber.TextChanged
        ' Every change to the text, including each keystroke and clearing the box, reloads the
        ' quotation for the current text.
        ShowQuotationRecords(TextBoxQuotationNumber.Text)
    End Sub

End Class
