' Prices individual parcel-grid rows from the rates shown on the form, then rolls every row into
' the form's totals, due, change and payment boxes. recalculateqty reprices one row and re-sums
' the grid into the total boxes. salescalculatetotal reads those boxes back and fills in whichever
' half of each percent/amount pair is disabled, then recomputes due and change. The TextChanged
' handlers pass typed payments on to the amount-given and change boxes. The form-level
' calculatedamount value is shared scratch space, overwritten by each routine before it is read.
Imports ClassLibraryMicrosoftVisualStudio

Partial Public Class Airline_MailParcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reprices row rindex and then re-sums every row; passing -1 skips the repricing and only
    ''' refreshes the totals. When DisplayStatus is False nothing runs, so all totals keep their
    ''' previous text.
    ''' </summary>
    Private Sub recalculateqty(rindex As Integer)
        If DisplayStatus = False Then
            Exit Sub
        End If
        Dim totalqty As Double = 0
        Dim totalamount As Double = 0
        Dim totalvat As Double = 0
        Dim totalweight As Double = 0
        Dim totalcharge As Double = 0
        Dim totaldiscount As Double = 0
        Dim totalgrand As Double = 0
        Dim Totalheight As Double = 0
        Try
            With DataGridView1
                ' An empty grid resets these boxes, the Display copies and TextBoxNetAmount.
                If .Rows.Count < 1 Then
                    TextBoxTotalQuantity.Text = totalqty
                    TextBoxTotalVAT.Text = totalvat
                    TextBoxTotalAmount.Text = totalamount
                    TextBoxTotalDue.Text = 0
                    TextBoxChange.Text = 0

                    LabelWeight.Text = totalweight
                    TextBoxTotalDue.Text = 0

                    TextBoxTotalServiceCharge.Text = totalcharge
                    TextBoxTotalDiscount.Text = totaldiscount
                    TextBoxTotalVATDisplay.Text = totalvat
                    TextBoxTotalServiceChargeDisplay.Text = totalcharge
                    TextBoxTotalDiscountDisplay.Text = totaldiscount
                    TextBoxNetAmount.Text = 0

                    Exit Sub
                End If

                If rindex <> -1 Then

                    ' Parcels are charged by weight and every other item type by piece count, so
                    ' netqty drives all three rate tiers below. IIf evaluates both Val calls
                    ' whichever type applies.
                    Dim netqty As Double = IIf(.Item("ItemType", rindex).Value = "Parcel", Val(.Item("ItemWeight", rindex).Value), Val(.Item("Quantity", rindex).Value))


                    '-Calculate total from fixed flight rate-

                    If Val(TextBoxItemFixedRate.Text) > 0 Then
                        ' Tiered pricing: the fixed rate covers up to the max quantity, and each
                        ' unit above it adds the increment. For example, rate 100, max 5,
                        ' increment 10 and netqty 8 give 100 + 10*3 = 130, while netqty 4 gives
                        ' 100. A blank or zero rate makes Total 0 whatever the quantity. The rates
                        ' come from the form's item boxes, not from the row.
                        If netqty > Val(TextBoxItemMaxQuantityForFixedRate.Text) Then
                            .Item("Total", rindex).Value = Val(TextBoxItemFixedRate.Text) + Val(TextBoxItemIncrementRatePerPc.Text) * (netqty - Val(TextBoxItemMaxQuantityForFixedRate.Text))        'CALCULATE INCREMENTAL RATE
                        Else
                            .Item("Total", rindex).Value = Val(TextBoxItemFixedRate.Text)           'IF WEIGHT IS  LESS THAN FIXRATEMAX USE ONLY FIXED RATE 
                        End If

                    Else
                        .Item("Total", rindex).Value = 0
                    End If

                    ' 'Calculate total from Con1
                    '------------------------------------------------------------------------------------------------

                    If Val(TextBoxItemCon1Rate.Text) > 0 Then
                        ' Same tier rule as the fixed flight rate, using the first connection's
                        ' rate, max quantity and increment boxes.
                        If netqty > Val(TextBoxItemMaxQtyCon1.Text) Then
                            .Item("FlightCon1Total", rindex).Value = Val(TextBoxItemCon1Rate.Text) + Val(TextBoxItemIncrRateCon1.Text) * (netqty - Val(TextBoxItemMaxQtyCon1.Text))        'CALCULATE INCREMENTAL RATE
                        Else
                            .Item("FlightCon1Total", rindex).Value = Val(TextBoxItemCon1Rate.Text)           'IF WEIGHT IS  LESS THAN FIXRATEMAX USE ONLY FIXED RATE 
                        End If

                    Else
                        .Item("FlightCon1Total", rindex).Value = 0
                    End If

                    'Calculate total from Con2
                    '------------------------------------------------------------------------------------------------

                    If Val(TextBoxItemCon2Rate.Text) > 0 Then
                        ' Same tier rule again for the second connection; a blank or zero rate
                        ' contributes 0 to SubTotal.
                        If netqty > Val(TextBoxItemMaxQtyCon2.Text) Then
                            .Item("FlightCon2Total", rindex).Value = Val(TextBoxItemCon2Rate.Text) + Val(TextBoxItemIncrRateCon2.Text) * (netqty - Val(TextBoxItemMaxQtyCon2.Text))        'CALCULATE INCREMENTAL RATE
                        Else
                            .Item("FlightCon2Total", rindex).Value = Val(TextBoxItemCon2Rate.Text)           'IF WEIGHT IS  LESS THAN FIXRATEMAX USE ONLY FIXED RATE 
                        End If

                    Else
                        .Item("FlightCon2Total", rindex).Value = 0
                    End If
                    '------------------------------------------------------------------------------------------------

                    .Item("SubTotal", rindex).Value = Val(.Item("Total", rindex).Value) + Val(.Item("FlightCon1Total", rindex).Value) + Val(.Item("FlightCon2Total", rindex).Value)


                    ' Row charge is added and row discount taken off after the three flight
                    ' totals, before any rounding.
                    .Item("NetItemTotal", rindex).Value = Val(.Item("SubTotal", rindex).Value) + Val(.Item("ItemCharge", rindex).Value) - Val(.Item("ItemDiscount", rindex).Value)
                    ' Unit price comes from the unrounded net total, kept to 2 decimals, so unit
                    ' price times quantity can differ from the rounded NetItemTotal. Zero netqty
                    ' yields 0 instead of dividing by zero. For example, 130.4 over 8 gives 16.3.
                    .Item("ItemUnitPriceA", rindex).Value = If(netqty = 0, 0, Math.Round(Val(.Item("NetItemTotal", rindex).Value) / netqty, 2))

                    .Item("NetItemTotal", rindex).Value = SetRoundingModifiedValue(Val(.Item("NetItemTotal", rindex).Value), .Item("RoundingType", rindex).Value)

                    ' VAT is taken on the already rounded net total and then rounded with the same
                    ' type. For example, net 130.4 under "Ceiling" becomes 131, and 12% VAT gives
                    ' 15.72, which becomes 16, so GrandTotal is 147.
                    .Item("ItemVAT", rindex).Value = SetRoundingModifiedValue(Val(.Item("NetItemTotal", rindex).Value) * Val(.Item("VATP", rindex).Value) * 0.01, .Item("RoundingType", rindex).Value)
                    .Item("GrandTotal", rindex).Value = Val(.Item("NetItemTotal", rindex).Value) + Val(.Item("ItemVAT", rindex).Value)


                End If

                ' Rows not repriced in this call contribute whatever values they already hold. A
                ' failure partway through jumps to the Catch before any box is written.
                For rowcount = 0 To .Rows.Count - 1
                    ' A non-numeric quantity counts as 0. Total and SubTotal are added without
                    ' Val, unlike the other cells.
                    totalqty += IIf(IsNumeric(.Item("Quantity", rowcount).Value), .Item("Quantity", rowcount).Value, 0)
                    totalvat += Val(.Item("ItemVAT", rowcount).Value)
                    totalamount += .Item("Total", rowcount).Value
                    Totalheight += .Item("SubTotal", rowcount).Value

                    totalweight += Val(.Item("ItemWeight", rowcount).Value)

                    totalcharge += Val(.Item("ItemCharge", rowcount).Value)
                    totaldiscount += Val(.Item("ItemDiscount", rowcount).Value)
                    totalgrand += Val(.Item("GrandTotal", rowcount).Value)

                Next

            End With

            TextBoxTotalQuantity.Text = totalqty

            ' The displayed total amount is the sum of SubTotal, all flight legs included, before
            ' charges, discounts and VAT.
            TextBoxTotalAmount.Text = Totalheight.ToString("N2")
            TextBoxTotalVAT.Text = totalvat.ToString("N2")
            TextBoxTotalVATDisplay.Text = totalvat.ToString("N2")
            TextBoxTotalServiceCharge.Text = totalcharge.ToString("N2")
            TextBoxTotalServiceChargeDisplay.Text = totalcharge.ToString("N2")
            TextBoxTotalDiscount.Text = totaldiscount.ToString("N2")
            TextBoxTotalDiscountDisplay.Text = totaldiscount.ToString("N2")
            ' Total due here is the sum of row GrandTotals, so it includes row VAT and rounding.
            ' salescalculatetotal later replaces it with its own formula.
            TextBoxTotalDue.Text = totalgrand.ToString("N2")

            ' Net amount excludes VAT. For example, SubTotal 500, charges 25 and discounts 10 give
            ' 515.00.
            TextBoxNetAmount.Text = Val(Totalheight + totalcharge - totaldiscount).ToString("N2")


            ' Weight adds ItemWeight from every row, whatever its item type.
            LabelWeight.Text = totalweight

        Catch ex As Exception
            MessageBox.Show(ex.Message, RegisterMicrosoftVisualStudio.belnelor)
        End Try

    End Sub

    Private Sub TextBoxVATPercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVATPercent.TextChanged
        ' The amount is always computed, but it is written only while the VAT total box is
        ' disabled, so a user-entered VAT amount is never overwritten. For example, total 1,000.00
        ' at 12 gives 120.00.
        calculatedamount = IIf(IsNumeric(TextBoxTotalAmount.Text) <> True, 0, TextBoxTotalAmount.Text) * IIf(IsNumeric(TextBoxVATPercent.Text) <> True, 0, TextBoxVATPercent.Text) * 0.01

        If TextBoxTotalVAT.Enabled Then
            Exit Sub
        End If
        TextBoxTotalVAT.Text = calculatedamount.ToString("N2")
    End Sub

    Private Sub TextBoxServiceChargePercent_TextChanged(sender As Object, e As EventArgs) Handles TextBoxServiceChargePercent.TextChanged
        ' Same rule as the VAT percent handler: the service charge amount is written only while
        ' its amount box is disabled.
        calculatedamount = (IIf(IsNumeric(TextBoxTotalAmount.Text) <> True, 0, TextBoxTotalAmount.Text) * IIf(IsNumeric(TextBoxServiceChargePercent.Text) <> True, 0, TextBoxServiceChargePercent.Text)) * 0.01

        If TextBoxTotalServiceCharge.Enabled Then
            Exit Sub
        End If
        TextBoxTotalServiceCharge.Text = calculatedamount.ToString("N2")

    End Sub


    Private Sub TextBoxTotalAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTotalAmount.TextChanged
    End Sub


    Private Sub salescalculatetotal()


        Try

            ' All inputs are read once here; an amount written to a disabled box below also
            ' replaces the value used for this call's due and change.
            Dim totalamt As Double = IIf(IsNumeric(TextBoxTotalAmount.Text), TextBoxTotalAmount.Text, 0)
            Dim totalvat As Double = IIf(IsNumeric(TextBoxTotalVAT.Text), TextBoxTotalVAT.Text, 0)
            Dim totalservicecharge As Double = IIf(IsNumeric(TextBoxTotalServiceCharge.Text), TextBoxTotalServiceCharge.Text, 0)

            Dim totaldiscount As Double = IIf(IsNumeric(TextBoxTotalDiscount.Text), TextBoxTotalDiscount.Text, 0)
            Dim CustomerDiscount As Double = IIf(IsNumeric(TextBoxCustomerDiscountAmount.Text), TextBoxCustomerDiscountAmount.Text, 0)


            Dim vatpercent As Double = IIf(IsNumeric(TextBoxVATPercent.Text), TextBoxVATPercent.Text, 0)
            Dim servicechargepercent As Double = IIf(IsNumeric(TextBoxServiceChargePercent.Text), TextBoxServiceChargePercent.Text, 0)
            Dim totaldiscountpercent As Double = IIf(IsNumeric(TextBoxDiscountPercent.Text), TextBoxDiscountPercent.Text, 0)

            Dim ActDiscountPercent As Double = IIf(IsNumeric(TextBoxCustomerDiscountPercent.Text), TextBoxCustomerDiscountPercent.Text, 0)
            Dim returnamount As Double = IIf(IsNumeric(TextBoxReturnAmount.Text), TextBoxReturnAmount.Text, 0)
            Dim myamountgiven As Double = IIf(IsNumeric(TextBoxAmountGiven.Text), TextBoxAmountGiven.Text, 0)

            totalamount = totalamt


            ' Percent is derived from amount against the total. For example, VAT 60 on 500 gives
            ' 12.00, and a zero total gives 0 instead of dividing by zero. It is written only when
            ' the percent box is disabled.
            calculatedamount = IIf(totalamount = 0, 0, (totalvat * 100) / totalamount)
            If TextBoxVATPercent.Enabled Then
            Else
                TextBoxVATPercent.Text = calculatedamount.ToString("N2")
            End If
            ' Uses the percent read at the start, not a percent just written above. If both boxes
            ' of a pair are enabled, neither is touched.
            calculatedamount = totalamt * vatpercent * 0.01
            If TextBoxTotalVAT.Enabled Then
            Else
                TextBoxTotalVAT.Text = calculatedamount.ToString("N2")
                ' Reading the formatted text back means due and change use the 2-decimal figure
                ' that is shown.
                totalvat = TextBoxTotalVAT.Text
            End If

            calculatedamount = IIf(totalamount = 0, 0, (totalservicecharge * 100) / totalamount)
            If TextBoxServiceChargePercent.Enabled Then
            Else
                TextBoxServiceChargePercent.Text = calculatedamount.ToString("N2")
            End If
            calculatedamount = totalamt * servicechargepercent * 0.01
            If TextBoxTotalServiceCharge.Enabled Then
            Else
                TextBoxTotalServiceCharge.Text = calculatedamount.ToString("N2")
                totalservicecharge = TextBoxTotalServiceCharge.Text
            End If

            calculatedamount = IIf(totalamount = 0, 0, (totaldiscount * 100) / totalamount)
            If TextBoxDiscountPercent.Enabled Then
            Else
                TextBoxDiscountPercent.Text = calculatedamount.ToString("N2")
            End If
            calculatedamount = totalamt * totaldiscountpercent * 0.01
            If TextBoxTotalDiscount.Enabled Then
            Else
                TextBoxTotalDiscount.Text = calculatedamount.ToString("N2")
                totaldiscount = TextBoxTotalDiscount.Text
            End If


            calculatedamount = IIf(totalamount = 0, 0, (CustomerDiscount * 100) / totalamount)
            If TextBoxCustomerDiscountPercent.Enabled Then
            Else
                TextBoxCustomerDiscountPercent.Text = calculatedamount.ToString("N2")
            End If


            calculatedamount = totalamt * ActDiscountPercent * 0.01
            If TextBoxCustomerDiscountAmount.Enabled Then
            Else
                TextBoxCustomerDiscountAmount.Text = calculatedamount.ToString("N2")
                CustomerDiscount = TextBoxCustomerDiscountAmount.Text
            End If


            ' For example, total 500, VAT 60, charge 25, discount 10, customer discount 0 and
            ' return 15 give a due of 560.00. The GrandTotal sum that recalculateqty wrote is
            ' ignored here.
            calculatedamount = totalamt + totalvat + totalservicecharge - totaldiscount - CustomerDiscount - returnamount


            TextBoxTotalDue.Text = calculatedamount.ToString("N2")


            ' Change is negative when the amount given is short of the due.
            calculatedamount = myamountgiven - calculatedamount
            TextBoxChange.Text = calculatedamount.ToString("N2")
        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Each click selects the whole figure, so typing replaces it instead of inserting into it; the
    ''' service charge and discount boxes do the same.
    ''' </summary>
    Private Sub TextBoxTotalVAT_MouseMove(sender As Object, e As MouseEventArgs) Handles TextBoxTotalVAT.MouseClick
        TextBoxTotalVAT.SelectAll()
    End Sub

    Private Sub TextBoxTotalServiceCharge_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxTotalServiceCharge.MouseClick
        TextBoxTotalServiceCharge.SelectAll()
    End Sub

    Private Sub TextBoxTotalDiscount_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBoxTotalDiscount.MouseClick
        TextBoxTotalDiscount.SelectAll()
    End Sub

    Private Sub TextBoxAmountGiven_TextChanged(sender As Object, e As EventArgs) Handles TextBoxAmountGiven.TextChanged
        ' Runs whenever calculatepayment writes the amount given, so change follows the payment
        ' boxes. It compares against whatever TextBoxTotalDue currently shows.
        Dim givenamount As Double = IIf(IsNumeric(TextBoxAmountGiven.Text), TextBoxAmountGiven.Text, 0)
        Dim dueamount As Double = IIf(IsNumeric(TextBoxTotalDue.Text), TextBoxTotalDue.Text, 0)
        TextBoxChange.Text = Val(givenamount - dueamount).ToString("N2")
    End Sub

    Private Sub TextBoxCashAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCashPayment.TextChanged
        calculatepayment()

    End Sub
    Private Sub calculatepayment()
        ' Non-numeric text in any of the three payment boxes counts as 0.
        Dim cashamount As Double = IIf(IsNumeric(TextBoxCashPayment.Text), TextBoxCashPayment.Text, 0)
        Dim dueamount As Double = IIf(IsNumeric(TextBoxDue.Text), TextBoxDue.Text, 0)
        Dim otheramount As Double = IIf(IsNumeric(TextBoxOtherPayment.Text), TextBoxOtherPayment.Text, 0)

        ' The amount given is the sum of all three payment boxes. For example, cash 300, due 200
        ' and other 60 give 560.00.
        Dim totalamountgiven As Double = cashamount + dueamount + otheramount


        TextBoxAmountGiven.Text = totalamountgiven.ToString("N2")

        ' Each details box and its label appear only for a positive amount. LabelCardDetails
        ' follows TextBoxDueDetails and LabelCheckDetails follows TextBoxOtherDetails.
        TextBoxDueDetails.Visible = IIf(dueamount > 0, True, False)
        TextBoxOtherDetails.Visible = IIf(otheramount > 0, True, False)
        LabelCheckDetails.Visible = TextBoxOtherDetails.Visible
        LabelCardDetails.Visible = TextBoxDueDetails.Visible

    End Sub

    Private Sub TextBoxBankCardAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDue.TextChanged
        calculatepayment()
    End Sub

    Private Sub TextBoxCheckAmount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxOtherPayment.TextChanged
        calculatepayment()
    End Sub

    ''' <summary>
    ''' The highest discount percent the signed-in user may give (DBUSERS.USER_DISCOUNT_PERCENT).
    ''' </summary>
    Dim UserMaxDiscountPercent As Double

    ''' <summary>
    ''' Rounds a weight, quantity or amount as the item's rounding type (Airline_Items
    ''' ItemRoundingType) says: "Round" to the nearest whole, "Ceiling" up, "Floor" down; "Actual"
    ''' or anything else leaves it as it is.
    ''' </summary>
    Private Function SetRoundingModifiedValue(ByVal Value As Double, ByVal RoundingType As Object) As Double
        ' Null or DBNull converts to an empty string and falls to Else, and matching is
        ' case-sensitive. AwayFromZero sends 2.5 to 3 and -2.5 to -3; Floor sends -2.3 to -3.
        Select Case Convert.ToString(RoundingType)
            Case "Round" : Return Math.Round(Value, MidpointRounding.AwayFromZero)
            Case "Ceiling" : Return Math.Ceiling(Value)
            Case "Floor" : Return Math.Floor(Value)
            Case Else : Return Value
        End Select
    End Function
End Class
