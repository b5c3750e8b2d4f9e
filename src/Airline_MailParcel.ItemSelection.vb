' Handles item entry on the airline mail and parcel booking form. Picking an item name first
' checks that the flight, origin, destination and any filled connection legs are set. It then
' looks the item up in the in-memory SaleItem table and, for General or Corporate senders,
' replaces its default rates with per-flight or per-customer rates before handing everything to
' selecteditems. selecteditems either raises the quantity on an existing grid row for that item
' code or appends a new row, and leaves the row index in currentRowNumber, which the caller then
' uses to place the edit cursor. Typing an item code fills the item name box and feeds the same
' path, and Enter in the grid sends focus back to the item box for the next item.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class Airline_MailParcel
    Inherits Form

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL or DataTable filter
    ''' literal, e.g. it's becomes it''s; Convert.ToString turns Nothing into an empty string first.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub ComboBoxItemName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxItemName.SelectedIndexChanged


        ' While DisplayStatus converts to 0 the selection is ignored entirely, with no validation
        ' messages.
        If CInt(DisplayStatus) = 0 Then Exit Sub
        ' Blanking the item name, as every failed check below does, can bring control back here,
        ' and this check ends that pass at once.
        If ComboBoxItemName.Text = "" Then Exit Sub

        ' Each failed check blanks the item name before the message, so the chosen item is dropped
        ' and must be picked again once the named field is filled.
        If Me.TextBoxFlightNo.Text = "" Then
            ComboBoxItemName.Text = ""
            MessageBox.Show("Provide Flight No.", belnelor)
            TextBoxFlightNo.Focus()
            Exit Sub
        End If
        If Me.ComboBoxORG.Text = "" Then
            ComboBoxItemName.Text = ""
            MessageBox.Show("Provide ORG.", belnelor)
            ComboBoxORG.Focus()
            Exit Sub
        End If

        If Me.ComboBoxDEST.Text = "" Then
            ComboBoxItemName.Text = ""
            MessageBox.Show("Provide DEST.", belnelor)
            ComboBoxDEST.Focus()
            Exit Sub
        End If


        ' A connection leg is validated only when its flight number box has text.
        If TextBoxFlightCon1.Text <> "" Then
            If Me.ComboBoxFlightCon1ORG.Text = "" Then
                ComboBoxItemName.Text = ""
                MessageBox.Show("Select ORG.", belnelor)
                ComboBoxFlightCon1ORG.Focus()

                Exit Sub
            End If
            If Me.ComboBoxFlightCon1DEST.Text = "" Then
                ComboBoxItemName.Text = ""
                MessageBox.Show("Select DEST.", belnelor)
                ComboBoxFlightCon1DEST.Focus()

                Exit Sub
            End If
        End If
        If TextBoxFlightCon2.Text <> "" Then
            If Me.ComboBoxFlightCon2ORG.Text = "" Then
                ComboBoxItemName.Text = ""
                MessageBox.Show("Select ORG.", belnelor)
                ComboBoxFlightCon2ORG.Focus()

                Exit Sub
            End If
            If Me.ComboBoxFlightCon2DEST.Text = "" Then
                ComboBoxItemName.Text = ""
                MessageBox.Show("Select DEST.", belnelor)
                ComboBoxFlightCon2DEST.Focus()

                Exit Sub
            End If
        End If
        Try
            ' The filter matches the trimmed name exactly; if no row matches, dr(0) below throws
            ' and the Catch shows the message, so nothing is added to the grid.
            Dim dr As DataRow() = dsSales.Tables("SaleItem").Select("ItemName='" & SqlQuote(ComboBoxItemName.Text.Trim) & "'")
            ' The item's own rates start as the values for the main flight and both connection
            ' legs; they stay only when the sender type is neither General nor Corporate, because
            ' both of those branches overwrite all nine.
            Dim pukrul As Double = dr(0)("ItemFixedRate")
            Dim pumex As Double = dr(0)("ItemMaxWeightForFixedRate")
            Dim pukirw As Double = dr(0)("ItemIncrementRatePerKg")

            Dim pFR1 As Double = dr(0)("ItemFixedRate")
            Dim pM1 As Double = dr(0)("ItemMaxWeightForFixedRate")
            Dim pIR1 As Double = dr(0)("ItemIncrementRatePerKg")

            Dim pFR2 As Double = dr(0)("ItemFixedRate")
            Dim pM2 As Double = dr(0)("ItemMaxWeightForFixedRate")
            Dim pIR2 As Double = dr(0)("ItemIncrementRatePerKg")

            If ComboBoxParcelSenderType.Text = "General" Then

                ' General senders take every rate from the item-per-flight table, one query per
                ' value and leg; Val reads only a leading number and gives 0 when there is none,
                ' so an empty result yields 0, not the item default.
                pukrul = Val(GetSingleData("Airline_ItemFlight_Rate", "Rate", "select Rate from Airline_ItemFlight_Rate Where ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightNo.Text) & "'"))
                pumex = Val(GetSingleData("Airline_ItemFlight_Rate", "MaxQty", "select MaxQty from Airline_ItemFlight_Rate Where ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightNo.Text) & "'"))
                pukirw = Val(GetSingleData("Airline_ItemFlight_Rate", "IncrRate", "select IncrRate from Airline_ItemFlight_Rate Where ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightNo.Text) & "'"))
                pFR1 = Val(GetSingleData("Airline_ItemFlight_Rate", "Rate", "select Rate from Airline_ItemFlight_Rate Where ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon1.Text) & "'"))
                pM1 = Val(GetSingleData("Airline_ItemFlight_Rate", "MaxQty", "select MaxQty from Airline_ItemFlight_Rate Where ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon1.Text) & "'"))
                pIR1 = Val(GetSingleData("Airline_ItemFlight_Rate", "IncrRate", "select IncrRate from Airline_ItemFlight_Rate Where ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon1.Text) & "'"))
                pFR2 = Val(GetSingleData("Airline_ItemFlight_Rate", "Rate", "select Rate from Airline_ItemFlight_Rate Where ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon2.Text) & "'"))
                pM2 = Val(GetSingleData("Airline_ItemFlight_Rate", "MaxQty", "select MaxQty from Airline_ItemFlight_Rate Where ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon2.Text) & "'"))
                pIR2 = Val(GetSingleData("Airline_ItemFlight_Rate", "IncrRate", "select IncrRate from Airline_ItemFlight_Rate Where ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon2.Text) & "'"))

            ElseIf ComboBoxParcelSenderType.Text = "Corporate" Then
                ' Corporate rates are keyed by the customer code found from the name in
                ' ComboBoxCustomer, plus item code and flight number.
                Dim customerid As String = GetSingleData("Customer", "Customer_Code", "Select Customer_Code from Customer Where Customer_Name='" & SqlQuote(ComboBoxCustomer.Text) & "'")

                pukrul = Val(GetSingleData("Airline_Customer_Item_Rate", "Rate", "select Rate from Airline_Customer_Item_Rate Where CustomerID='" & SqlQuote(customerid) & "' and ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightNo.Text) & "'"))
                pumex = Val(GetSingleData("Airline_Customer_Item_Rate", "MaxQty", "select MaxQty from Airline_Customer_Item_Rate Where CustomerID='" & SqlQuote(customerid) & "' and ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightNo.Text) & "'"))
                pukirw = Val(GetSingleData("Airline_Customer_Item_Rate", "IncrRate", "select IncrRate from Airline_Customer_Item_Rate Where CustomerID='" & SqlQuote(customerid) & "' and ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightNo.Text) & "'"))


                pFR1 = Val(GetSingleData("Airline_Customer_Item_Rate", "Rate", "select Rate from Airline_Customer_Item_Rate Where CustomerID='" & SqlQuote(customerid) & "' and ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon1.Text) & "'"))
                pM1 = Val(GetSingleData("Airline_Customer_Item_Rate", "MaxQty", "select MaxQty from Airline_Customer_Item_Rate Where CustomerID='" & SqlQuote(customerid) & "' and ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon1.Text) & "'"))
                pIR1 = Val(GetSingleData("Airline_Customer_Item_Rate", "IncrRate", "select IncrRate from Airline_Customer_Item_Rate Where CustomerID='" & SqlQuote(customerid) & "' and ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon1.Text) & "'"))

                pFR2 = Val(GetSingleData("Airline_Customer_Item_Rate", "Rate", "select Rate from Airline_Customer_Item_Rate Where CustomerID='" & SqlQuote(customerid) & "' and ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon2.Text) & "'"))
                pM2 = Val(GetSingleData("Airline_Customer_Item_Rate", "MaxQty", "select MaxQty from Airline_Customer_Item_Rate Where CustomerID='" & SqlQuote(customerid) & "' and ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon2.Text) & "'"))
                pIR2 = Val(GetSingleData("Airline_Customer_Item_Rate", "IncrRate", "select IncrRate from Airline_Customer_Item_Rate Where CustomerID='" & SqlQuote(customerid) & "' and ItemCode='" & SqlQuote(dr(0)("ItemCode")) & "' and FlightNo='" & SqlQuote(TextBoxFlightCon2.Text) & "'"))
            End If

            ' A blank connection leg zeroes its three values whichever branch ran, so an unused
            ' leg never carries rates into the grid.
            If TextBoxFlightCon1.Text.Trim = "" Then
                pFR1 = 0
                pM1 = 0
                pIR1 = 0
            End If
            If TextBoxFlightCon2.Text.Trim = "" Then
                pFR2 = 0
                pM2 = 0
                pIR2 = 0
            End If


            TextBoxItemFixedRate.Text = pukrul
            TextBoxItemMaxQuantityForFixedRate.Text = pumex
            TextBoxItemIncrementRatePerPc.Text = pukirw

            TextBoxItemCon1Rate.Text = pFR1
            TextBoxItemMaxQtyCon1.Text = pM1
            TextBoxItemIncrRateCon1.Text = pIR1

            TextBoxItemCon2Rate.Text = pFR2
            TextBoxItemMaxQtyCon2.Text = pM2
            TextBoxItemIncrRateCon2.Text = pIR2

            ' selecteditems sets currentRowNumber to the added or updated row, and the cell
            ' placement below depends on it being set first.
            selecteditems(dr(0)("ItemCode"), dr(0)("ItemName"), dr(0)("ItemUnitPrice"), dr(0)("ItemUnit"), dr(0)("ItemSize"), dr(0)("ItemType"), dr(0)("ItemVatP"), dr(0)("ItemRoundingType"), pukrul, pumex, pukirw, pFR1, pM1, pIR1, pFR2, pM2, pIR2)
            DataGridView1.CurrentCell = DataGridView1("Quantity", currentRowNumber)

            ' Parcel items open for editing in the weight column instead of the quantity column of
            ' the same row.
            If dr(0)("ItemType") = "Parcel" Then
                DataGridView1.CurrentCell = DataGridView1("ItemWeight", currentRowNumber)
            End If
            ' BeginEdit(False) opens the editor without selecting its text; the lines after select
            ' the first five characters themselves.
            DataGridView1.BeginEdit(False)


            'For whatever reason, at this stage the editing control is a textbox
            Dim txtBox As TextBox = DataGridView1.EditingControl
            txtBox.SelectionStart = 0
            txtBox.SelectionLength = 5
        Catch ex As Exception
            ' Any failure in the lookups, conversions or grid calls ends up here as a plain
            ' message, leaving the grid as far as it got.
            MessageBox.Show(ex.Message)
        End Try


    End Sub
    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGridView1.KeyDown
        ' Enter in the grid clears the item box and focuses it, ready for the next item; the
        ' empty-text check in the selection handler stops any pass this clearing starts.
        If (e.KeyCode = Keys.Enter) Then
            ComboBoxItemName.Text = ""
            ComboBoxItemName.Focus()
        End If
    End Sub
    Private Sub TextBoxChange_PreviewKeyDown(sender As System.Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles TextBoxChange.PreviewKeyDown

    End Sub

    Private Sub ButtonAddForm_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAddForm.Click
        ' Opens a separate, empty instance of this form under the same MDI parent, so another
        ' booking can be entered alongside this one.
        Dim f As New Airline_MailParcel
        f.MdiParent = Me.MdiParent
        f.Show()

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Sends this form behind the others without closing it, so its entries are kept.
        Me.SendToBack()
    End Sub

    Private Sub ButtonClearForm_Click(sender As Object, e As EventArgs) Handles ButtonClearForm.Click
        ' clearfields leaves the sender type alone, so it is reset to General afterwards.
        clearfields()
        Me.ComboBoxParcelSenderType.Text = "General"
    End Sub

    Private Sub TextBoxItemCode_TextChanged(sender As Object, e As EventArgs) Handles TextBoxItemCode.TextChanged
        ' Runs on every change to the code text and finds only active items (ItemActive=1);
        ' writing the name into ComboBoxItemName.Text can start the selection path above, so a
        ' matching code adds the item to the grid.
        ComboBoxItemName.Text = GetSingleData("Airline_Items", "ItemName", "SELECT ItemName FROM [Airline_Items] Where [ItemCode]='" & SqlQuote(TextBoxItemCode.Text) & "' and ItemActive=1")
    End Sub

    ''' <summary>
    ''' Works on the grid row for itemcode: the first row with the same code is updated in place,
    ''' otherwise a new row is appended, and either way currentRowNumber ends on that row.
    ''' </summary>
    Private Sub selecteditems(ByVal itemcode As String, ByVal itemname As String, ByVal productunitcost As Double, ByVal unit As String, ByVal size As String, ByVal type As String, ByVal vatp As Double, ByVal RoundType As String _
                              , ByVal FixedRate As Double, ByVal MaxWeight As Double, ByVal IR As Double _
                             , ByVal pFR1 As Double, ByVal pM1 As Double, ByVal pIR1 As Double, ByVal pFR2 As Double, ByVal pM2 As Double, ByVal pIR2 As Double)


        Try
            'This Subroutine either adds a new line, everytime it executes, or updates an existing line
            Dim i As Int32
            With DataGridView1
                For i = 0 To DataGridView1.Rows.Count - 1

                    If .Item("ItemCode", i).Value = itemcode Then

                        ' A repeat selection adds one to the quantity and refreshes the rates and
                        ' VAT percent, but keeps the unit price, name and rounding type already on
                        ' the row.
                        .Item("Quantity", i).Value = CDbl(Val(.Item("Quantity", i).Value) + 1)


                        .Item("VATP", i).Value = vatp
                        .Item("ItemFixedRate", i).Value = FixedRate
                        .Item("ItemMaxWeightForFixedRate", i).Value = MaxWeight
                        .Item("ItemIncrementRatePerKG", i).Value = IR

                        .Item("FR1", i).Value = pFR1
                        .Item("M1", i).Value = pM1
                        .Item("IR1", i).Value = pIR1

                        .Item("FR2", i).Value = pFR2
                        .Item("M2", i).Value = pM2
                        .Item("IR2", i).Value = pIR2

                        ' Total is quantity times unit price, rounded by the row's rounding type,
                        ' and forced to 0 when FixedRate is above 0; e.g. quantity 2 at price 50
                        ' gives 100 without a fixed rate and 0 with one.
                        .Item("Total", i).Value = SetRoundingModifiedValue(Val(.Item("Quantity", i).Value) * .Item("ItemUnitPrice", i).Value, .Item("RoundingType", i).Value)
                        If FixedRate > 0 Then
                            .Item("Total", i).Value = 0
                        End If

                        ' VAT is taken on the new total, e.g. total 100 with VATP 15 gives 15
                        ' before rounding, and 0 whenever the total was zeroed.
                        .Item("ItemVAT", i).Value = SetRoundingModifiedValue(Val(.Item("Total", i).Value) * vatp * 0.01, .Item("RoundingType", i).Value)
                        currentRowNumber = i
                        Exit Sub
                    End If
                Next

                'This is done when a new row added
                .Rows.Add()

                ' After a full pass without a match, the loop leaves i equal to the old row count,
                ' and the new row's cells are written at that index.
                .Item("ItemCode", i).Value = itemcode
                .Item("ItemName", i).Value = itemname
                .Item("ItemUnitPrice", i).Value = productunitcost
                .Item("ItemType", i).Value = type

                .Item("RoundingType", i).Value = RoundType

                ' For Corporate senders the rounding type comes from the customer's rate row for
                ' this item instead of the item's own, matching the customer by name through a
                ' subquery.
                If ComboBoxParcelSenderType.Text = "Corporate" Then
                    .Item("RoundingType", i).Value = GetSingleData("Airline_Customer_Item_Rate", "RoundingType", "select top 1 RoundingType from Airline_Customer_Item_Rate Where ItemCode='" & SqlQuote(itemcode) & "' and CustomerID=(select CUSTOMER_CODE from Customer Where CUSTOMER_NAME='" & SqlQuote(ComboBoxCustomer.Text) & "')")

                End If
                .Item("ItemFixedRate", i).Value = FixedRate
                .Item("ItemMaxWeightForFixedRate", i).Value = MaxWeight
                .Item("ItemIncrementRatePerKG", i).Value = IR

                .Item("FR1", i).Value = pFR1
                .Item("M1", i).Value = pM1
                .Item("IR1", i).Value = pIR1

                .Item("FR2", i).Value = pFR2
                .Item("M2", i).Value = pM2
                .Item("IR2", i).Value = pIR2

                .Item("VATP", i).Value = vatp
                ' A new row starts at quantity 1, so its VAT comes from the unit price alone, e.g.
                ' price 200 with VATP 5 gives 10 before rounding; no Total is written here, and
                ' charge and discount start at 0.
                .Item("Quantity", i).Value = 1
                .Item("ItemVAT", i).Value = SetRoundingModifiedValue(productunitcost * vatp * 0.01, .Item("RoundingType", i).Value)
                .Item("ItemCharge", i).Value = 0
                .Item("ItemDiscount", i).Value = 0

                currentRowNumber = i
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, belnelor)
        End Try

    End Sub
    Private Sub TextBoxItemCode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxItemCode.GotFocus

        ' Clearing AcceptButton while the code box has focus keeps Enter from pressing ButtonSave;
        ' LostFocus puts it back.
        AcceptButton = Nothing

    End Sub
    Private Sub TextBoxItemCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxItemCode.LostFocus

        AcceptButton = ButtonSave
    End Sub
    ''' <summary>
    ''' Empties the booking for the next parcel: the items, totals, payment, receiver and parcel
    ''' number. Branch, flight, sender and currency stay as they are.
    ''' </summary>
    Private Sub clearfields()
        DataGridView1.Rows.Clear()
        ' The array is typed as TextBox, which is why the payment method combo box is cleared
        ' separately after the loop.
        For Each Box As TextBox In {TextBoxParcelID, TextBoxTotalQuantity, TextBoxTotalAmount, TextBoxVATPercent, TextBoxTotalVAT, TextBoxServiceChargePercent, TextBoxTotalServiceCharge, TextBoxDiscountPercent, TextBoxTotalDiscount, TextBoxCustomerDiscountPercent, TextBoxCustomerDiscountAmount, TextBoxReturnAmount, TextBoxCashPayment, TextBoxOtherPayment, TextBoxDue, TextBoxDueDetails, TextBoxOtherDetails, TextBoxBankCardPart1, TextBoxBankCardPart2, TextBoxBankCardPart3, TextBoxBankCardPart4, TextBoxAuthorizationCode, TextBoxChequeNo, TextBoxParcelReceiver, TextBoxParcelReceiverContact, TextBoxParcelReceiverAddress, TextBoxRemarks, TextBoxTagNo}
            Box.Text = ""
        Next
        ComboBoxOtherPaymentMethod.Text = ""
    End Sub

End Class
