' Keeps a sale's VAT, service charge, discount and customer discount amounts in step with their
' percentages, works out the amount due and change, sums the cash, card and check boxes into the
' amount given, and saves the sale. Editing a payment box runs calculatepayment, whose write to
' TextBoxAmountGiven fires salescalculatetotal. That method writes the disabled boxes, whose
' TextChanged handlers call it again, so one edit runs the totals several times in nested calls.
' The fields calculatedamount and totalamount serve as shared scratch for all of these methods.
' SaveSales reads the boxes these methods fill, so they must be current before saving.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Imports System.Drawing.Printing
Imports System.IO.Ports
Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each of the four charges, whichever box of the amount/percent pair is disabled is
    ''' derived from the other. A percent is amount*100/total, so VAT 30 on a total of 200 gives
    ''' 15.00. An amount is total*percent*0.01, so 200 at 15% gives 30.00. Any box that is not
    ''' numeric counts as 0.
    ''' </summary>
    Private Sub salescalculatetotal()
        Try
            Dim totvat, totamount, totaldisc, totalservicecharge, totcustomeramount As Double

            ' IIf evaluates both branches, but the non-numeric branch only reads the Text, so only
            ' numeric text is ever converted to Double.
            totamount = IIf(IsNumeric(TextBoxTotalAmount.Text), TextBoxTotalAmount.Text, 0)
            totvat = IIf(IsNumeric(TextBoxTotalVAT.Text), TextBoxTotalVAT.Text, 0)
            totalservicecharge = IIf(IsNumeric(TextBoxTotalServiceCharge.Text), TextBoxTotalServiceCharge.Text, 0)
            totaldisc = IIf(IsNumeric(TextBoxTotalDiscount.Text), TextBoxTotalDiscount.Text, 0)
            totcustomeramount = IIf(IsNumeric(TextBoxCustomerDiscountAmount.Text), TextBoxCustomerDiscountAmount.Text, 0)

            Dim vatpercent, servicechargepercent, discpercent, customerdiscpercent, totalreturn, payamount, totalamountdue As Double
            vatpercent = IIf(IsNumeric(TextBoxVATPercent.Text), TextBoxVATPercent.Text, 0)
            servicechargepercent = IIf(IsNumeric(TextBoxServiceChargePercent.Text), TextBoxServiceChargePercent.Text, 0)
            discpercent = IIf(IsNumeric(TextBoxDiscountPercent.Text), TextBoxDiscountPercent.Text, 0)
            customerdiscpercent = IIf(IsNumeric(TextBoxCustomerDiscountPercent.Text), TextBoxCustomerDiscountPercent.Text, 0)
            totalreturn = IIf(IsNumeric(TextBoxReturnAmount.Text), TextBoxReturnAmount.Text, 0)
            payamount = IIf(IsNumeric(TextBoxAmountGiven.Text), TextBoxAmountGiven.Text, 0)

            ' calculatedamount is reused for every step, so after a clean run it holds the change;
            ' the handlers overwrite it afterwards.
            totalamount = totamount
            ' A total of 0 gives a percent of 0 instead of dividing by zero.
            calculatedamount = IIf(totalamount = 0, 0, totvat * 100 / totalamount)
            ' Only a disabled box is written, so the box the user can type in stays the input of
            ' the pair.
            If TextBoxVATPercent.Enabled = False Then
                TextBoxVATPercent.Text = calculatedamount.ToString("N2")
            End If
            calculatedamount = totamount * vatpercent * 0.01
            If TextBoxTotalVAT.Enabled = False Then
                TextBoxTotalVAT.Text = calculatedamount.ToString("N2")
            End If
            calculatedamount = IIf(totalamount = 0, 0, totalservicecharge * 100 / totalamount)
            If TextBoxServiceChargePercent.Enabled = False Then
                TextBoxServiceChargePercent.Text = calculatedamount.ToString("N2")
            End If
            calculatedamount = totamount * servicechargepercent * 0.01
            If TextBoxTotalServiceCharge.Enabled = False Then
                TextBoxTotalServiceCharge.Text = calculatedamount.ToString("N2")
            End If
            calculatedamount = IIf(totalamount = 0, 0, totaldisc * 100 / totalamount)
            If TextBoxDiscountPercent.Enabled = False Then
                TextBoxDiscountPercent.Text = calculatedamount.ToString("N2")
            End If
            calculatedamount = totamount * discpercent * 0.01
            If TextBoxTotalDiscount.Enabled = False Then
                TextBoxTotalDiscount.Text = calculatedamount.ToString("N2")
            End If
            calculatedamount = IIf(totalamount = 0, 0, totcustomeramount * 100 / totalamount)
            If TextBoxCustomerDiscountPercent.Enabled = False Then
                TextBoxCustomerDiscountPercent.Text = calculatedamount.ToString("N2")
            End If
            calculatedamount = totamount * customerdiscpercent * 0.01
            If TextBoxCustomerDiscountAmount.Enabled = False Then
                TextBoxCustomerDiscountAmount.Text = calculatedamount.ToString("N2")
            End If

            ' Reads the amounts again, so the values just written above are used.
            ' Writing them also starts further passes through the TextChanged handlers.
            totvat = IIf(IsNumeric(TextBoxTotalVAT.Text), TextBoxTotalVAT.Text, 0)
            totalservicecharge = IIf(IsNumeric(TextBoxTotalServiceCharge.Text), TextBoxTotalServiceCharge.Text, 0)
            totaldisc = IIf(IsNumeric(TextBoxTotalDiscount.Text), TextBoxTotalDiscount.Text, 0)
            totcustomeramount = IIf(IsNumeric(TextBoxCustomerDiscountAmount.Text), TextBoxCustomerDiscountAmount.Text, 0)
            ' Amount due is total + VAT + service charge − discount − customer discount − return,
            ' e.g. 200 + 30 + 10 − 20 − 0 − 0 = 220.
            calculatedamount = totamount + totvat + totalservicecharge - totaldisc - totcustomeramount - totalreturn
            TextBoxTotalDue.Text = calculatedamount.ToString("N2")

            ' Change is the amount given minus the due: 250 given gives 30, and 200 given gives
            ' −20, the shortfall SaveSales tests.
            calculatedamount = payamount - calculatedamount
            TextBoxChange.Text = calculatedamount.ToString("N2")
        Catch ex As Exception
            ' An error stops the pass, so any box not yet written keeps its old value.
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The text is selected whenever the pointer moves over the box, so typing replaces the whole
    ''' amount.
    ''' </summary>
    Private Sub TextBoxTotalVAT_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxTotalVAT.MouseMove
        TextBoxTotalVAT.SelectAll()
    End Sub

    ''' <summary>
    ''' Mirrors the VAT into its display box and reruns the totals. It then recomputes the VAT
    ''' percent from the boxes' own text rather than from the values salescalculatetotal read.
    ''' </summary>
    Private Sub TextBoxTotalVAT_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxTotalVAT.TextChanged
        TextBoxTotalVATDisplay.Text = TextBoxTotalVAT.Text
        Call salescalculatetotal()

        If IsNumeric(TextBoxTotalVAT.Text) = False Then
            calculatedamount = 0
            ' Writing "0" raises this handler again, nested, with numeric text before this call
            ' returns.
            TextBoxTotalVAT.Text = "0"
        Else
            ' A numeric total of 0 gives 0. Otherwise the result is VAT*100 divided by the total,
            ' or by 1 when the total is not numeric; VAT "30" on total "200" gives 15.
            calculatedamount = If(IsNumeric(TextBoxTotalAmount.Text) AndAlso CDbl(TextBoxTotalAmount.Text) = 0, 0, IIf(IsNumeric(TextBoxTotalVAT.Text) = False, 0, TextBoxTotalVAT.Text * 100) / IIf(IsNumeric(TextBoxTotalAmount.Text) = False, 1, TextBoxTotalAmount.Text))
        End If
        If TextBoxVATPercent.Enabled = False Then
            TextBoxVATPercent.Text = calculatedamount.ToString("N2")
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole text on click lets the next keystrokes replace the amount.
    ''' </summary>
    Private Sub TextBoxTotalServiceCharge_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxTotalServiceCharge.MouseClick
        TextBoxTotalServiceCharge.SelectAll()
    End Sub

    ''' <summary>
    ''' Same pattern as the VAT handler, applied to the service charge and its percent.
    ''' </summary>
    Private Sub TextBoxTotalServiceCharge_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxTotalServiceCharge.TextChanged
        TextBoxTotalServiceChargeDisplay.Text = TextBoxTotalServiceCharge.Text
        Call salescalculatetotal()

        If IsNumeric(TextBoxTotalServiceCharge.Text) = False Then
            calculatedamount = 0
            TextBoxTotalServiceCharge.Text = "0"
        Else
            calculatedamount = If(IsNumeric(TextBoxTotalAmount.Text) AndAlso CDbl(TextBoxTotalAmount.Text) = 0, 0, IIf(IsNumeric(TextBoxTotalServiceCharge.Text) = False, 0, TextBoxTotalServiceCharge.Text * 100) / IIf(IsNumeric(TextBoxTotalAmount.Text) = False, 1, TextBoxTotalAmount.Text))
        End If
        If TextBoxServiceChargePercent.Enabled = False Then
            TextBoxServiceChargePercent.Text = calculatedamount.ToString("N2")
        End If
    End Sub

    Private Sub TextBoxTotalDiscount_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxTotalDiscount.MouseClick
        TextBoxTotalDiscount.SelectAll()
    End Sub

    ''' <summary>
    ''' Same pattern as the VAT handler, applied to the discount and its percent.
    ''' </summary>
    Private Sub TextBoxTotalDiscount_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxTotalDiscount.TextChanged
        TextBoxTotalDiscountDisplay.Text = TextBoxTotalDiscount.Text

        Call salescalculatetotal()
        If IsNumeric(TextBoxTotalDiscount.Text) = False Then
            calculatedamount = 0
            TextBoxTotalDiscount.Text = "0"
        Else
            calculatedamount = If(IsNumeric(TextBoxTotalAmount.Text) AndAlso CDbl(TextBoxTotalAmount.Text) = 0, 0, IIf(IsNumeric(TextBoxTotalDiscount.Text) = False, 0, TextBoxTotalDiscount.Text * 100) / IIf(IsNumeric(TextBoxTotalAmount.Text) = False, 1, TextBoxTotalAmount.Text))
        End If
        If TextBoxDiscountPercent.Enabled = False Then
            TextBoxDiscountPercent.Text = calculatedamount.ToString("N2")
        End If
    End Sub

    ''' <summary>
    ''' The amount given is written by calculatepayment, so each payment edit ends here and the
    ''' change is recomputed.
    ''' </summary>
    Private Sub TextBoxAmountGiven_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxAmountGiven.TextChanged
        Call salescalculatetotal()
    End Sub

    Private Sub TextBoxCashAmount_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxCashAmount.TextChanged
        ' Text longer than 10 characters is cleared. Clearing raises this handler again before the
        ' calls below run.
        If Len(TextBoxCashAmount.Text) > 10 Then
            TextBoxCashAmount.Text = ""
        End If
        Call showTotalCredit()
        Call calculatepayment()
    End Sub

    ''' <summary>
    ''' Adds the cash, card and check amounts, counting non-numeric boxes as 0, and writes the sum
    ''' as N2 text, which fires salescalculatetotal. Cash 100, card 50 and an empty check give
    ''' 150.00, with card details shown and check details hidden.
    ''' </summary>
    Private Sub calculatepayment()
        Dim amountgiven, amountcash, amountbank, amountcheck As Double
        amountcash = IIf(IsNumeric(TextBoxCashAmount.Text), TextBoxCashAmount.Text, 0)
        amountbank = IIf(IsNumeric(TextBoxBankCardAmount.Text), TextBoxBankCardAmount.Text, 0)
        amountcheck = IIf(IsNumeric(TextBoxCheckAmount.Text), TextBoxCheckAmount.Text, 0)
        amountgiven = amountcash + amountbank + amountcheck

        TextBoxAmountGiven.Text = amountgiven.ToString("N2")
        ' The details box and its label are visible only while that payment's amount is above 0.
        TextBoxCardDetails.Visible = IIf(amountbank > 0, True, False)
        TextBoxCheckDetails.Visible = IIf(amountcheck > 0, True, False)
        LabelCheckDetails.Visible = TextBoxCheckDetails.Visible
        LabelCardDetails.Visible = TextBoxCardDetails.Visible
    End Sub

    Private Sub TextBoxBankCardAmount_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxBankCardAmount.TextChanged
        Call calculatepayment()
    End Sub

    Private Sub TextBoxCheckAmount_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxCheckAmount.TextChanged
        Call showTotalCredit()
        Call calculatepayment()

    End Sub


    Private Sub TextBoxCheckAmountCashBack_TextChanged(sender As Object, e As System.EventArgs)
        Call calculatepayment()

    End Sub

    ''' <summary>
    ''' The Save button's only action is SaveSales.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As System.EventArgs) Handles btnSave.Click
        SaveSales()

    End Sub

    ''' <summary>
    ''' Saves the sale on the screen under the next invoice number (a sale opened from SalesEdit
    ''' goes to EditSale instead): one SALES_ITEMS row per item, costed from its oldest remaining
    ''' stock (of the batch typed, if any) as EditSale does, the stock taken out of Product and
    ''' STOCK_IN_PRODUCT_RECEIVE_REMAIN, then the SALES row. It prints the invoice (and challan),
    ''' clears the screen and reloads the stock list.
    ''' </summary>
    Private Sub SaveSales()
        ' Val reads a leading number, so an empty or zero total quantity stops the save.
        If Val(TextBoxTotalQuantity.Text) <= 0 Then
            MessageBox.Show("Select Items", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' The discount cap applies only while TempUserName is set.
        If TempUserName <> "" And Val(TextBoxDiscountPercent.Text) > tempUserMaxDiscountPercent Then
            MessageBox.Show("You can provide maximum " & tempUserMaxDiscountPercent & " % discount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' A shortfall is left on credit only when SaleAutoCredit allows it.
        If Val(TextBoxChange.Text.Replace(",", "")) < 0 And Not SaleAutoCredit Then
            MessageBox.Show("Insufficient amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCashAmount.Focus()
            Exit Sub
        End If
        ' AndAlso means NotValidChallan runs only when challan printing is ticked.
        If CheckBoxPrintChallan.Checked AndAlso NotValidChallan() Then Exit Sub
        ' A sale opened from SalesEdit is saved over its old invoice.
        If OldInvoiceNo <> "" Then
            EditSale(OldInvoiceNo, OldSaleDateTime)
            Exit Sub
        End If
        ' Nothing is numbered or written unless the user confirms.
        If MessageBox.Show("Do you want to save?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        ' Num turns a non-numeric box into 0 for the SALES values.
        Dim Num = Function(Box As TextBox) If(IsNumeric(Box.Text), CDbl(Box.Text), 0)
        ' The date comes from the picker and the time of day from the moment of saving, formatted
        ' to milliseconds as text.
        Dim SaleDate As String = (DateTimePickerSaleDate.Value.Date + Now.TimeOfDay).ToString("yyyy-MM-dd HH:mm:ss.fff")
        ' All item and sale statements build up in this one command. OleDb placeholders are
        ' positional, so values must be added in exactly the order of the ? marks.
        Dim SaveCommand As New OleDb.OleDbCommand("", Conn)
        Dim Items As String = "", InventoryCost As Double = 0
        ' InvNumber is set here and is used later by the printing calls.
        InvNumber = LastInvoiceNumber() + 1
        With DataGridView1
            For x As Integer = 0 To .Rows.Count - 1
                Dim Qty As Double = Val(.Item("QTY", x).Value), Code As String = .Item("ITEM_CODE", x).Value & "", ManualBatch As String = .Item("Batch_Manual", x).Value & ""
                ' Rows with an empty or non-positive quantity are neither costed nor saved.
                If Qty <= 0 Then Continue For
                ' The query takes the first Ceiling(Qty) remaining-stock rows of the product, and
                ' of the typed batch if any, ordered by receive date then expiry. It divides the
                ' sum of their Price by Qty and takes their earliest dates. With Qty 3 and prices
                ' 10, 10 and 12, the unit cost is 32/3 ≈ 10.67.
                cmd = New OleDb.OleDbCommand("select cast(sum(Price) as float)/? as Price, Min(Receive_Date) as Receive_Date, Min([ExpireDate]) as [ExpireDate] from (select top (?) Price, Receive_Date, [ExpireDate] from STOCK_IN_PRODUCT_RECEIVE_REMAIN where Product_Code=?" & If(ManualBatch <> "", " and Batch=?", "") & " order by RECEIVE_DATE,[ExpireDate]) t", Conn)
                ' The parameters are added in the order of the ? marks: quantity, row count,
                ' product code, then batch.
                cmd.Parameters.AddWithValue("@qty", Qty)
                cmd.Parameters.AddWithValue("@top", CLng(Ceiling(Qty)))
                cmd.Parameters.AddWithValue("@Product_Code", Code)
                If ManualBatch <> "" Then cmd.Parameters.AddWithValue("@Batch", ManualBatch)
                da.SelectCommand = cmd
                ' The table is cleared so Fill does not append this item's result to the previous
                ' item's.
                If dsSales.Tables("SalesRemainItem") IsNot Nothing Then dsSales.Tables("SalesRemainItem").Clear()
                da.Fill(dsSales, "SalesRemainItem")
                With dsSales.Tables("SalesRemainItem")
                    ' SUM over no rows still returns one row, with a NULL Price, so the grid keeps
                    ' whatever cost and dates it already had.
                    If .Rows.Count > 0 AndAlso Not IsDBNull(.Rows(0)("Price")) Then
                        DataGridView1.Item("ItemUnitCost", x).Value = .Rows(0)("Price")
                        DataGridView1.Item("ReceiveDate", x).Value = .Rows(0)("Receive_Date")
                        DataGridView1.Item("ExpireDate", x).Value = .Rows(0)("ExpireDate")
                    End If
                End With
                ' The running cost is stored as InventoryCost on the SALES row.
                InventoryCost += Qty * Val(.Item("ItemUnitCost", x).Value)
                ' Each item adds three statements with 10, 2 and 4 placeholders. Those 16 marks
                ' match the 16 values added just below.
                Items &= "INSERT INTO SALES_ITEMS ([INVOICE_NUMBER],[SALES_DATE],[ITEM_CODE],[QTY],[AMT],CostAmount,ReceiveDate,ExpireDate,VAT,BATCH) VALUES (?,?,?,?,?,?,?,?,?,?); update Product set PRODUCT_STOCK_IN_HAND=PRODUCT_STOCK_IN_HAND-? Where PRODUCT_CODE=?; Exec spInventoryStockRemain @TransactionType='sale',@ItemCode=?,@qty=?,@ReceiveDate='1/1/2000',@CostPrice='12',@ExpireDate='1/1/2020',@Batch='',@ReceiveType='',@EntryBy=?,@ManualBatch=?;"
                ' Mid keeps only the first 10 characters of the user name for the EntryBy
                ' parameter.
                For Each Value As Object In {InvNumber, SaleDate, Code, Qty, Val(.Item("AMOUNT", x).Value), Val(.Item("ItemUnitCost", x).Value), .Item("ReceiveDate", x).Value, .Item("ExpireDate", x).Value, Val(.Item("VAT", x).Value), .Item("BATCH", x).Value & "", Qty, Code, Code, Qty, Mid(UserName, 1, 10), ManualBatch}
                    SaveCommand.Parameters.AddWithValue("?", Value)
                Next
            Next
        End With
        ' The 33 columns take 31 placeholders because DISCOUNT_TYPE is fixed to '' and
        ' SALES_STATUS to 'A'. In the values, SALE_AMOUNT gets the amount due, CashBack the
        ' change, and BILL_NUMBER the challan number or "0".
        SaveCommand.CommandText = Items & "INSERT INTO SALES ([INVOICE_NUMBER],[SALES_DATE],[SALES_PERSON],[VAT],[SERVICE_CHARGE],[DISCOUNT_TYPE],[Discount],[TOTAL_AMOUNT],[AMOUNT_GIVEN],[RETURN_AMOUNT],[ENTRY_BY],[SALE_AMOUNT],[DISCOUNT_AMOUNT],[VAT_AMOUNT],[SERVICE_CHARGE_AMOUNT],[CASH_AMOUNT],[BANK_CARD_AMOUNT],[CHECK_AMOUNT],[CashBack],[CardAmountDetails],[CheckAmountDetails],[CustomerId],[CustomerDiscountAmount],[BILL_NUMBER],[CustomerName],[CustomerAddress],[SalesNote],[InventoryCost],[SALES_STATUS],[TrackNumber],[Reference],[Recommendation],[DeliveryTo]) VALUES (?,?,?,?,?,'',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'A',?,?,?,?)"
        ' ENTRY_BY is TempUserName when set, otherwise UserName.
        For Each Value As Object In {InvNumber, SaleDate, ComboBoxServeBy.Text, Num(TextBoxVATPercent), Num(TextBoxServiceChargePercent), Num(TextBoxDiscountPercent), Num(TextBoxTotalAmount), Num(TextBoxAmountGiven), Num(TextBoxReturnAmount), IIf(TempUserName = "", UserName, TempUserName), Num(TextBoxTotalDue), Num(TextBoxTotalDiscount), Num(TextBoxTotalVAT), Num(TextBoxTotalServiceCharge), Num(TextBoxCashAmount), Num(TextBoxBankCardAmount), Num(TextBoxCheckAmount), Val(TextBoxChange.Text.Replace(",", "")), TextBoxCardDetails.Text, TextBoxCheckDetails.Text, CustomerId, Num(TextBoxCustomerDiscountAmount), IIf(TextBoxChallanNumber.Text = "", "0", TextBoxChallanNumber.Text), TextBoxCustomerName.Text, TextBoxCustomerAddress.Text, TextBoxRemarks.Text, InventoryCost, TextBoxTrackNumber.Text, ComboBoxReference.Text, ComboBoxRecommendation.Text, TextBoxDeliveryTo.Text}
            SaveCommand.Parameters.AddWithValue("?", Value)
        Next
        Conn.Open()
        Try
            ' The item and sale statements run as one batch. On an error the screen is not printed
            ' or cleared, so the sale stays on the screen.
            cmdresults = SaveCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Conn.Close()
            Exit Sub
        End Try
        Conn.Close()
        ' Printing uses the same SaleDate text and InvNumber that were saved, then the screen is
        ' cleared and the stock reloaded.
        PrintReport(SaleDate, InvNumber, CheckBoxPadPrint.Checked, CheckBoxPOSPrint.Checked, "", MdiParent, CheckBoxAutoPrint.Checked, "")
        If CheckBoxPrintChallan.Checked Then printChallan(SaleDate, InvNumber)
        clearfields()
        UpdateStock()
    End Sub
End Class
