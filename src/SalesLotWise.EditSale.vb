Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Partial Public Class SalesLotWise

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a SQL string literal. A null or
    ''' DBNull value is converted to an empty string first.
    ''' </summary>
    Private Shared Function EscapeSqlString(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rewrites an existing sale as one SQL batch. The stored items go back into stock and are
    ''' deleted, and the grid's rows replace them. The SALES header is then updated, and each new
    ''' item is issued from stock again. Printing happens only after the batch commits.
    ''' </summary>
    Private Sub EditSale(ByVal InvNumber As String, ByVal SalesDateTime As String)
        ' Answering No leaves the sale untouched, because nothing has been queried or written yet.
        Dim result As Integer = MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            Exit Sub
        End If

        Dim UpdateItem As String = ""
        Dim Qry As String = ""
        Dim Revert As String = ""
        Dim Invoice As String = ""

        ' Loads the stored line items of this invoice with their receive date, expiry date, cost
        ' and batch. The join matches on both invoice number and sales date.
        SqlText = "select SALES.*,SALES_ITEMS.AMT,SALES_ITEMS.CostAmount " +
            ",SALES_ITEMS.ITEM_CODE,SALES_ITEMS.QTY, SALES_ITEMS.ReceiveDate, " +
            " SALES_ITEMS.CostAmount, SALES_ITEMS.ExpireDate, PRODUCT_NAME, PRODICT_RED_LEVEL, Batch " +
            " from sales inner join SALES_ITEMS on SALES.INVOICE_NUMBER= SALES_ITEMS.INVOICE_NUMBER" +
            " and SALES.SALES_DATE=SALES_ITEMS.SALES_DATE inner join PRODUCT on SALES_ITEMS.ITEM_CODE=PRODUCT.PRODUCT_CODE " +
            " where sales.INVOICE_NUMBER = '" & EscapeSqlString(InvNumber) & "' and sales.SALES_DATE ='" & EscapeSqlString(SalesDateTime) & "'"
        cmd = New OleDb.OleDbCommand(SqlText, Conn)
        da.SelectCommand = cmd
        If dsSales.Tables("SaleForEdit") IsNot Nothing Then
            dsSales.Tables("SaleForEdit").Clear()
        End If
        da.Fill(dsSales, "SaleForEdit")

        Dim i As Integer

        Dim TotalInventoryCost As Double
        For i = 0 To dsSales.Tables("SaleForEdit").Rows.Count - 1
            ' Each stored line is given back to stock through a Receive call of type 'E', using
            ' its original receive date, cost and batch. The user name is cut to its first 10
            ' characters.
            Invoice = Invoice & " Exec spInventoryStockRemain @TransactionType='Receive',@ItemCode='" & EscapeSqlString(dsSales.Tables("SaleForEdit").Rows(i).Item("ITEM_CODE")) & "',@qty='" & dsSales.Tables("SaleForEdit").Rows(i).Item("QTY") & "',@ReceiveDate='" & dsSales.Tables("SaleForEdit").Rows(i).Item("ReceiveDate") & "',@CostPrice='" & dsSales.Tables("SaleForEdit").Rows(i).Item("CostAmount") & "',@ExpireDate='" & dsSales.Tables("SaleForEdit").Rows(i).Item("ExpireDate") & "',@Batch='" & EscapeSqlString(dsSales.Tables("SaleForEdit").Rows(i).Item("Batch")) & "',@ReceiveType='E', @EntryBy='" & EscapeSqlString(Mid(UserName, 1, 10)) & "';"
            ' Adds the stored quantity back to the product's stock count. This offsets the
            ' decrement that the new lines get in Revert.
            UpdateItem = UpdateItem & " update Product set PRODUCT_STOCK_IN_HAND=PRODUCT_STOCK_IN_HAND+" & dsSales.Tables("SaleForEdit").Rows(i).Item("QTY") & " Where PRODUCT_CODE ='" & EscapeSqlString(dsSales.Tables("SaleForEdit").Rows(i).Item("ITEM_CODE")) & "';"
        Next
        ' The old items of this invoice number and date are deleted before Qry inserts the new
        ' ones under the same keys.
        UpdateItem = Invoice + UpdateItem + " delete from SALES_ITEMS where INVOICE_NUMBER = '" & EscapeSqlString(InvNumber) & "' and SALES_DATE ='" & EscapeSqlString(SalesDateTime) & "';"
        ' From here on, Invoice is reused to collect the sale calls for the new lines.
        Invoice = ""
        Dim x As Integer
        TotalInventoryCost = 0
        For x = 0 To DataGridView1.Rows.Count - 1
            ' Lines with a zero or non-numeric quantity are skipped, so they drop out of the
            ' edited sale.
            If Val(DataGridView1.Item("QTY", x).Value) > 0 Then
                If DataGridView1.Item("Batch_Manual", x).Value <> "" And DataGridView1.Item("BATCH", x).Value <> "" And DataGridView1.Item("BATCH", x).Value <> DataGridView1.Item("Batch_Manual", x).Value Then
                    ' When the manual batch differs from the line's batch, the quantity is checked
                    ' against the count of remaining rows for that product and batch. A larger
                    ' quantity stops the edit before anything is written.
                    If Val(DataGridView1.Item("QTY", x).Value) > Val(GetSingleData("STOCK_IN_PRODUCT_RECEIVE_REMAIN", "RemainQuantity", "SELECT count([PRODUCT_CODE]) as RemainQuantity FROM [STOCK_IN_PRODUCT_RECEIVE_REMAIN] Where [PRODUCT_CODE]='" & EscapeSqlString(DataGridView1.Item("ITEM_CODE", x).Value) & "' and [BATCH]='" & EscapeSqlString(DataGridView1.Item("Batch_Manual", x).Value) & "'")) Then
                        MessageBox.Show("Batch " & DataGridView1.Item("Batch_Manual", x).Value & " Quantity " & Val(DataGridView1.Item("QTY", x).Value) & " is not available.")
                        Exit Sub
                    End If
                End If

                ' Averages the cost over the oldest remaining rows, ordered by receive date and
                ' then expiry date. For quantity 3 the top 3 rows are taken, so prices 10, 12 and
                ' 14 give 36 / 3 = 12. A fractional quantity rounds the row count up but still
                ' divides by the exact quantity. When a manual batch is set, only that batch is
                ' read.
                SqlText = "select getdate() as CurrentDate, cast(cast(sum(Price) as float)/cast(" & Val(DataGridView1.Item("QTY", x).Value) & " as float) as float) as Price,Min(Receive_Date) as Receive_Date, Min([ExpireDate]) as [ExpireDate] from (select top " & Math.Ceiling(Val(DataGridView1.Item("QTY", x).Value)) & " Price, Receive_Date, [ExpireDate], coalesce(BATCH,'1') as BATCH from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code='" & EscapeSqlString(DataGridView1.Item("ITEM_CODE", x).Value) & "'" &
                    IIf(DataGridView1.Item("Batch_Manual", x).Value <> "", " and Batch='" & EscapeSqlString(DataGridView1.Item("Batch_Manual", x).Value) & "'", "") &
                    " order by RECEIVE_DATE,[ExpireDate])t"
                cmd = New OleDb.OleDbCommand(SqlText, Conn)
                da.SelectCommand = cmd
                If ds.Tables("SalesRemainItem") IsNot Nothing Then
                    ds.Tables("SalesRemainItem").Clear()
                End If
                da.Fill(ds, "SalesRemainItem")
                With DataGridView1
                    If ds.Tables("SalesRemainItem").Rows.Count > 0 Then
                        ' With no matching rows the aggregate returns a null price, and the grid
                        ' keeps its earlier cost and dates for this line.
                        If Not IsDBNull(ds.Tables("SalesRemainItem").Rows(0).Item("Price")) Then
                            .Item("ItemUnitCost", x).Value = ds.Tables("SalesRemainItem").Rows(0).Item("Price")


                            .Item("ReceiveDate", x).Value = ds.Tables("SalesRemainItem").Rows(0).Item("RECEIVE_DATE")
                            .Item("ExpireDate", x).Value = ds.Tables("SalesRemainItem").Rows(0).Item("ExpireDate")

                        End If
                    End If
                End With
                ' Sums quantity times unit cost over the kept lines. For example, 3 at 12 plus 2
                ' at 5 gives 46.
                TotalInventoryCost = TotalInventoryCost + DataGridView1.Item("QTY", x).Value * CDbl(DataGridView1.Item("ItemUnitCost", x).Value)
                Qry = Qry & ",  ('" & EscapeSqlString(InvNumber) & "','" & EscapeSqlString(SalesDateTime) & "','" & EscapeSqlString(DataGridView1.Item("ITEM_CODE", x).Value) & "','" & Val(DataGridView1.Item("QTY", x).Value) & "','" & CDbl(DataGridView1.Item("AMOUNT", x).Value) & "','" & CDbl(DataGridView1.Item("ItemUnitCost", x).Value) & "','" & DataGridView1.Item("ReceiveDate", x).Value & "','" & DataGridView1.Item("ExpireDate", x).Value & "','" & Val(DataGridView1.Item("VAT", x).Value) & "')"

                ' Takes the new quantity off the product's stock count.
                Revert = Revert + " update Product set PRODUCT_STOCK_IN_HAND=PRODUCT_STOCK_IN_HAND-" & Val(DataGridView1.Item("QTY", x).Value) & " Where PRODUCT_CODE ='" & EscapeSqlString(DataGridView1.Item("ITEM_CODE", x).Value) & "';"

                ' Queues the sale-side stock call for this line with its manual batch. These calls
                ' run after the header update.
                Invoice = Invoice + " exec spInventoryStockRemain 'sale','" & EscapeSqlString(DataGridView1.Item("ITEM_CODE", x).Value) & "','" & Val(DataGridView1.Item("QTY", x).Value) & "','1/1/2000','12','1/1/2020','','','','" & EscapeSqlString(DataGridView1.Item("Batch_Manual", x).Value) & "'"


            End If
        Next
        ' Mid(Qry, 2) drops the leading comma, so the rows join into one multi-row VALUES list.
        If Qry <> "" Then Qry = " INSERT INTO SALES_ITEMS ([INVOICE_NUMBER], [SALES_DATE], [ITEM_CODE], [QTY], [AMT], CostAmount, ReceiveDate, ExpireDate, VAT) VALUES " & Mid(Qry, 2)


        ' The batch runs in this order: old stock receipts, stock increments, the item delete, the
        ' new item insert, stock decrements, and then the SALES header update. Non-numeric amount
        ' boxes are written as 0, and a blank challan number is written as 0. ENTRY_BY uses
        ' TempUserName when it is not empty.
        SqlText = UpdateItem + Qry + Revert _
            + "UPDATE SALES SET [SALES_PERSON]=N'" & ComboBoxServeBy.Text.Replace("'", "''") &
            "', [VAT]=" & If(IsNumeric(TextBoxVATPercent.Text), CDbl(TextBoxVATPercent.Text), 0) &
            ", [SERVICE_CHARGE]=" & If(IsNumeric(TextBoxServiceChargePercent.Text), CDbl(TextBoxServiceChargePercent.Text), 0) &
            ", [DISCOUNT_TYPE]=N''" &
           ", [Discount]=" & If(IsNumeric(TextBoxDiscountPercent.Text), CDbl(TextBoxDiscountPercent.Text), 0) &
             ", [TOTAL_AMOUNT]=" & If(IsNumeric(TextBoxTotalAmount.Text), CDbl(TextBoxTotalAmount.Text), 0) &
           ", [AMOUNT_GIVEN]=" & If(IsNumeric(TextBoxAmountGiven.Text), CDbl(TextBoxAmountGiven.Text), 0) &
         ", [RETURN_AMOUNT]=" & If(IsNumeric(TextBoxReturnAmount.Text), CDbl(TextBoxReturnAmount.Text), 0) &
         ", ENTRY_BY=N'" & EscapeSqlString(IIf(TempUserName = "", UserName, TempUserName)) & "', SALE_AMOUNT=" &
         If(IsNumeric(TextBoxTotalDue.Text), CDbl(TextBoxTotalDue.Text), 0) &
         ", DISCOUNT_AMOUNT=" & If(IsNumeric(TextBoxTotalDiscount.Text), CDbl(TextBoxTotalDiscount.Text), 0) &
         ", VAT_AMOUNT=" & If(IsNumeric(TextBoxTotalVAT.Text), CDbl(TextBoxTotalVAT.Text), 0) &
         ", SERVICE_CHARGE_AMOUNT=" & If(IsNumeric(TextBoxTotalServiceCharge.Text), CDbl(TextBoxTotalServiceCharge.Text), 0) &
         ", CASH_AMOUNT=" & If(IsNumeric(TextBoxCashAmount.Text), CDbl(TextBoxCashAmount.Text), 0) &
         ", BANK_CARD_AMOUNT=" & If(IsNumeric(TextBoxBankCardAmount.Text), CDbl(TextBoxBankCardAmount.Text), 0) &
         ",CHECK_AMOUNT=" & If(IsNumeric(TextBoxCheckAmount.Text), CDbl(TextBoxCheckAmount.Text), 0) &
         ", CashBack='" & Val(TextBoxChange.Text.Replace(",", "")) & "'" &
         ", CardAmountDetails=N'" & TextBoxCardDetails.Text.Replace("'", "''") & "'" &
         ", CheckAmountDetails=N'" & TextBoxCheckDetails.Text.Replace("'", "''") & "'" &
         ", CustomerId=N'" & EscapeSqlString(CustomerId) & "'" &
         ", CustomerDiscountAmount=" & If(IsNumeric(TextBoxCustomerDiscountAmount.Text), CDbl(TextBoxCustomerDiscountAmount.Text), 0) &
         ",BILL_NUMBER='" & IIf(TextBoxChallanNumber.Text = "", 0, TextBoxChallanNumber.Text.Replace("'", "''")) & "',CustomerName=N'" & TextBoxCustomerName.Text.Replace("'", "''") & "', CustomerAddress=N'" & TextBoxCustomerAddress.Text.Replace("'", "''") & "', SalesNote=N'" & TextBoxRemarks.Text.Replace("'", "''") & "', InventoryCost='" & TotalInventoryCost & "' where INVOICE_NUMBER = '" & EscapeSqlString(InvNumber) & "' and SALES_DATE ='" & EscapeSqlString(SalesDateTime) & "';"
        ' The command object is the one used by the last fill above and keeps its connection. Only
        ' its text is replaced by the whole batch.
        cmd.CommandText = SqlText & "; " & Invoice
        Conn.Open()
        ' All statements run in one transaction, so if any of them fails, the rollback leaves the
        ' old sale in place.
        Dim tran As OleDb.OleDbTransaction = Conn.BeginTransaction()
        cmd.Transaction = tran
        Try
            cmdresults = cmd.ExecuteNonQuery
            tran.Commit()
        Catch ex As Exception
            Try
                ' A failed rollback is swallowed so that the original error message is still
                ' shown.
                tran.Rollback()
            Catch
            End Try
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' The invoice is reprinted only after a successful commit. The challan follows when its
        ' box is checked.
        SearchInvoice.PrintReport(SalesDateTime, InvNumber, CheckBoxPadPrint.Checked, CheckBoxPOSPrint.Checked, "", Me.MdiParent, False, "")
        If CheckBoxPrintChallan.Checked = True Then
            printChallan(SalesDateTime, InvNumber)
        End If
    End Sub

End Class
