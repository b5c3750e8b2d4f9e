Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Imports System.Drawing.Printing
Imports System.IO.Ports
Partial Public Class SalesLotWise
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recalculates every derived figure on the form. Text that is not numeric counts as 0. Each
    ''' amount and its percent form a pair: whichever box of the pair is disabled is rewritten from
    ''' the other, so the enabled box is the one the user enters.
    ''' </summary>
    Private Sub salescalculatetotal()
        Try
            Dim totvat, totamount, totaldisc, totalservicecharge, totcustomeramount As Double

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

            totalamount = totamount
            ' The percent is the amount times 100 over the total, e.g. VAT 15 on a total of 200
            ' gives 7.50. A zero total gives 0 instead of dividing by zero.
            calculatedamount = IIf(totalamount = 0, 0, totvat * 100 / totalamount)
            If TextBoxVATPercent.Enabled = False Then
                TextBoxVATPercent.Text = calculatedamount.ToString("N2")
            End If
            ' The amount is the total times the percent over 100, e.g. 200 * 7.5 * 0.01 gives
            ' 15.00.
            calculatedamount = totamount * vatpercent * 0.01
            If TextBoxTotalVAT.Enabled = False Then
                ' Writing this box raises its TextChanged handler, which runs this calculation
                ' again with the new text.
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

            ' Uses the amounts read at the start of this pass, not the values just written above.
            ' Those values come in on the next pass, which the TextChanged handlers start.
            calculatedamount = totamount + totvat + totalservicecharge - totaldisc - totcustomeramount - totalreturn
            TextBoxTotalDue.Text = calculatedamount.ToString("N2")

            ' A negative result means the customer still owes money, e.g. 250 given against 230
            ' due gives 20.00.
            calculatedamount = payamount - calculatedamount
            TextBoxChange.Text = calculatedamount.ToString("N2")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub TextBoxTotalVAT_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxTotalVAT.MouseMove
        TextBoxTotalVAT.SelectAll()
    End Sub

    ''' <summary>
    ''' Copies the VAT into its display box, then recalculates. Text that is not numeric is replaced
    ''' with "0", which raises this handler again.
    ''' </summary>
    Private Sub TextBoxTotalVAT_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxTotalVAT.TextChanged
        TextBoxTotalVATDisplay.Text = TextBoxTotalVAT.Text
        Call salescalculatetotal()

        If IsNumeric(TextBoxTotalVAT.Text) = False Then
            calculatedamount = 0
            TextBoxTotalVAT.Text = "0"
        Else
            ' A total that is not numeric is treated as 1 so the division still runs, e.g. VAT 15
            ' over a total of 200 gives 7.50.
            calculatedamount = IIf(IsNumeric(TextBoxTotalVAT.Text) = False, 0, TextBoxTotalVAT.Text * 100) / IIf(IsNumeric(TextBoxTotalAmount.Text) = False, 1, TextBoxTotalAmount.Text)
        End If
        If TextBoxVATPercent.Enabled = False Then
            TextBoxVATPercent.Text = calculatedamount.ToString("N2")
        End If
    End Sub

    ''' <summary>
    ''' Selecting the whole value on click lets typing replace it.
    ''' </summary>
    Private Sub TextBoxTotalServiceCharge_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxTotalServiceCharge.MouseClick
        TextBoxTotalServiceCharge.SelectAll()
    End Sub

    Private Sub TextBoxTotalServiceCharge_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxTotalServiceCharge.TextChanged
        TextBoxTotalServiceChargeDisplay.Text = TextBoxTotalServiceCharge.Text
        Call salescalculatetotal()

        If IsNumeric(TextBoxTotalServiceCharge.Text) = False Then
            calculatedamount = 0
            TextBoxTotalServiceCharge.Text = "0"
        Else
            calculatedamount = IIf(IsNumeric(TextBoxTotalServiceCharge.Text) = False, 0, TextBoxTotalServiceCharge.Text * 100) / IIf(IsNumeric(TextBoxTotalAmount.Text) = False, 1, TextBoxTotalAmount.Text)
        End If
        If TextBoxServiceChargePercent.Enabled = False Then
            TextBoxServiceChargePercent.Text = calculatedamount.ToString("N2")
        End If
    End Sub

    Private Sub TextBoxTotalDiscount_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxTotalDiscount.MouseClick
        TextBoxTotalDiscount.SelectAll()
    End Sub

    Private Sub TextBoxTotalDiscount_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxTotalDiscount.TextChanged
        TextBoxTotalDiscountDisplay.Text = TextBoxTotalDiscount.Text

        Call salescalculatetotal()
        If IsNumeric(TextBoxTotalDiscount.Text) = False Then
            calculatedamount = 0
            TextBoxTotalDiscount.Text = "0"
        Else
            calculatedamount = IIf(IsNumeric(TextBoxTotalDiscount.Text) = False, 0, TextBoxTotalDiscount.Text * 100) / IIf(IsNumeric(TextBoxTotalAmount.Text) = False, 1, TextBoxTotalAmount.Text)
        End If
        If TextBoxDiscountPercent.Enabled = False Then
            TextBoxDiscountPercent.Text = calculatedamount.ToString("N2")
        End If
    End Sub

    ''' <summary>
    ''' calculatepayment writes this box, so every change to a payment amount also recalculates the
    ''' change.
    ''' </summary>
    Private Sub TextBoxAmountGiven_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxAmountGiven.TextChanged
        Call salescalculatetotal()
    End Sub

    Private Sub TextBoxCashAmount_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxCashAmount.TextChanged
        ' More than 10 characters clears the box. Clearing it raises this handler again with empty
        ' text, which counts as 0.
        If Len(TextBoxCashAmount.Text) > 10 Then
            TextBoxCashAmount.Text = ""
        End If
        Call showTotalCredit()
        Call calculatepayment()
    End Sub

    ''' <summary>
    ''' The amount given is the sum of cash, card and cheque, with text that is not numeric counted
    ''' as 0. Writing it recalculates the change through the TextBoxAmountGiven handler.
    ''' </summary>
    Private Sub calculatepayment()
        Dim amountgiven, amountcash, amountbank, amountcheck As Double
        amountcash = IIf(IsNumeric(TextBoxCashAmount.Text), TextBoxCashAmount.Text, 0)
        amountbank = IIf(IsNumeric(TextBoxBankCardAmount.Text), TextBoxBankCardAmount.Text, 0)
        amountcheck = IIf(IsNumeric(TextBoxCheckAmount.Text), TextBoxCheckAmount.Text, 0)
        amountgiven = amountcash + amountbank + amountcheck

        TextBoxAmountGiven.Text = amountgiven.ToString("N2")
        ' Card and cheque detail fields are shown only while their amount is above zero.
        TextBoxCardDetails.Visible = IIf(amountbank > 0, True, False)
        TextBoxCheckDetails.Visible = IIf(amountcheck > 0, True, False)
        ' The labels copy their boxes' Visible values, so they must be set after the boxes.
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

    Private Sub btnSave_Click(sender As Object, e As System.EventArgs) Handles btnSave.Click
        SaveSales()

    End Sub

End Class
