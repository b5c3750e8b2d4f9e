' Checks the airline mail-parcel form rule by rule and returns True at the first rule that fails,
' after showing an error box captioned with belnelor and moving focus to the control the user must
' correct; False means every rule passed. Along the way it turns blank or non-numeric charge and
' payment boxes into 0, may copy a shortfall into the due box, and for corporate senders queries
' the database through the shared da, ds and Conn objects. The save button handlers only recolour
' the button, and the grid handler rounds edited weight and quantity before each row is
' recalculated.
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class Airline_MailParcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure, so the user sees one message
    ''' at a time. Each failing branch sets the return value to True before it exits.
    ''' </summary>
    Private Function NotValidData() As Boolean
        ' Branch, location, ORG, DEST and flight number are compared with "" without trimming, so
        ' a value of only spaces passes these checks.
        If ComboBoxBranch.Text = "" Then
            MessageBox.Show("Select Branch", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxBranch.Focus()
            Exit Function
        End If
        If ComboBoxLocation.Text = "" Then
            MessageBox.Show("Select Location", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxLocation.Focus()
            Exit Function
        End If
        If ComboBoxORG.Text = "" Then
            MessageBox.Show("Provide ORG", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxORG.Focus()
            Exit Function
        End If
        If ComboBoxDEST.Text = "" Then
            MessageBox.Show("Provide DEST", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxDEST.Focus()
            Exit Function
        End If
        If TextBoxFlightNo.Text = "" Then
            MessageBox.Show("Provide flight no.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxFlightNo.Focus()
            Exit Function
        End If
        ' Only the sender name is trimmed, so a sender name made of spaces is rejected.
        If TextBoxParcelSender.Text.Trim = "" Then
            MessageBox.Show("Provide sender name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParcelSender.Focus()
            Exit Function
        End If
        If TextBoxParcelSenderContact.Text = "" Then
            MessageBox.Show("Provide sender contact", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParcelSenderContact.Focus()
            Exit Function
        End If
        If TextBoxParcelReceiver.Text = "" Then
            MessageBox.Show("Provide receiver name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParcelReceiver.Focus()
            Exit Function
        End If
        If TextBoxParcelReceiverContact.Text = "" Then
            MessageBox.Show("Provide receiver contact", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxParcelReceiverContact.Focus()
            Exit Function
        End If
        ' Val reads the leading number and gives 0 for blank or non-numeric text, so "abc" counts
        ' as no items selected, and the user is sent back to the item code box.
        If Val(TextBoxTotalAmount.Text) = 0 Then
            MessageBox.Show("Select Items", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxItemCode.Focus()
            NotValidData = True
            Exit Function
        End If
        ' The text is converted to a number for the comparison. Administrators skip this check and
        ' the next one, so they can save with a total due below 1; for example, 0.5 is rejected
        ' for any other user type.
        If TextBoxTotalDue.Text < 1 And UserType <> "Administrator" Then
            MessageBox.Show("Select Items", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxItemCode.Focus()
            NotValidData = True
            Exit Function
        End If

        If TextBoxTotalDue.Text = 0 And UserType <> "Administrator" Then
            MessageBox.Show("Select Sale Items", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxItemCode.Focus()
            NotValidData = True
            Exit Function
        End If
        ' A General sender must settle in full, so any due amount above 0 blocks the save.
        If ComboBoxParcelSenderType.Text = "General" Then
            If Val(TextBoxDue.Text) > 0 Then
                MessageBox.Show("For general customer due is not allowed.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxDue.Focus()
                NotValidData = True
                Exit Function
            End If
        End If
        ' Cash and other payment are mutually exclusive. A positive value in both boxes is
        ' rejected, while 0 or blank in either box passes.
        If Val(TextBoxCashPayment.Text) > 0 And Val(TextBoxOtherPayment.Text) > 0 Then
            MessageBox.Show("When paying cash can not use other", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCashPayment.Focus()
            NotValidData = True
            Exit Function
        End If
        ' This check is stricter than Val above. For example, "12abc" gives 12 through Val and
        ' passes the total check, but fails IsNumeric here.
        If Not IsNumeric(TextBoxTotalQuantity.Text) Then
            MessageBox.Show("Provide quantity", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxTotalQuantity.Focus()
            Exit Function
        End If
        If Not IsNumeric(TextBoxTotalAmount.Text) Then
            MessageBox.Show("Provide amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxTotalAmount.Focus()
            Exit Function
        End If
        ' A positive other payment needs a method chosen, because the method decides whether the
        ' bank card fields below are required.
        If Val(TextBoxOtherPayment.Text) > 0 And ComboBoxOtherPaymentMethod.Text = "" Then
            MessageBox.Show("Provide payment method", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            ComboBoxOtherPaymentMethod.Focus()
            Exit Function
        End If

        ' These boxes are optional. Non-numeric or blank text is replaced with 0 rather than
        ' reported, so the later arithmetic and comparisons on them see a number.
        If Not IsNumeric(TextBoxVATPercent.Text) Then TextBoxVATPercent.Text = 0
        If Not IsNumeric(TextBoxServiceChargePercent.Text) Then TextBoxServiceChargePercent.Text = 0
        If Not IsNumeric(TextBoxDiscountPercent.Text) Then TextBoxDiscountPercent.Text = 0
        If Not IsNumeric(TextBoxTotalDiscount.Text) Then TextBoxTotalDiscount.Text = 0
        If Not IsNumeric(TextBoxReturnAmount.Text) Then TextBoxReturnAmount.Text = 0
        If Not IsNumeric(TextBoxCashPayment.Text) Then TextBoxCashPayment.Text = 0
        If Not IsNumeric(TextBoxDue.Text) Then TextBoxDue.Text = 0
        If Not IsNumeric(TextBoxOtherPayment.Text) Then TextBoxOtherPayment.Text = 0

        ' Amount given is not defaulted like the boxes above and must be numeric. Focus goes to
        ' the cash payment box instead of the amount given box.
        If Not IsNumeric(TextBoxAmountGiven.Text) Then
            MessageBox.Show("Provide amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxCashPayment.Focus()
            Exit Function
        End If
        ' The discount percent is capped per user by UserMaxDiscountPercent. For example, with a
        ' cap of 10, an entry of 12.5 is rejected and the cap is named in the message.
        If Val(TextBoxDiscountPercent.Text) > UserMaxDiscountPercent Then
            MessageBox.Show("You can provide maximum " & UserMaxDiscountPercent & " % discount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxDiscountPercent.Focus()
            Exit Function
        End If
        ' Card payments need both the first card digits and an authorization code. Other methods
        ' skip both checks.
        If ComboBoxOtherPaymentMethod.Text = "Bank Card" Then
            If TextBoxBankCardPart1.Text = "" Then
                MessageBox.Show("Provide first 4 digit of bank card", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                NotValidData = True
                TextBoxBankCardPart1.Focus()
                Exit Function
            End If
            If TextBoxAuthorizationCode.Text = "" Then
                MessageBox.Show("Provide autorization code", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                NotValidData = True
                TextBoxAuthorizationCode.Focus()
                Exit Function
            End If
        End If
        ' Due details are required only while that box is shown, so a hidden box with empty text
        ' passes.
        If TextBoxDueDetails.Visible = True And TextBoxDueDetails.Text = "" Then
            MessageBox.Show("Provide details", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxDueDetails.Focus()
            Exit Function
        End If
        ' With SaleAutoCredit set, a negative change is written into the due box as a positive
        ' shortfall. For example, a change of -150 sets due to 150; the change box itself is not
        ' altered here.
        If SaleAutoCredit And TextBoxChange.Text < 0 Then
            TextBoxDue.Text = TextBoxChange.Text * -1
        End If
        ' A negative change means the payments fall short. A positive change is accepted only when
        ' both due and other payment are 0, so only cash can produce change.
        If TextBoxChange.Text < 0 Then
            MessageBox.Show("Insufficient amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            NotValidData = True
            TextBoxCashPayment.Focus()
            Exit Function
        ElseIf TextBoxChange.Text > 0 Then
            If Val(TextBoxDue.Text) > 0 Then
                MessageBox.Show("Wrong Amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                NotValidData = True
                TextBoxDue.Focus()
                Exit Function
            End If
            If Val(TextBoxOtherPayment.Text) > 0 Then
                MessageBox.Show("Wrong Amount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                NotValidData = True
                TextBoxOtherPayment.Focus()
                Exit Function
            End If
        End If
        ' Corporate senders are checked against the ledger stored procedure, with the current date
        ' passed as both range bounds. Single quotes in the customer name are doubled so the name
        ' stays inside its SQL string literal.
        If ComboBoxParcelSenderType.Text = "Corporate" Then
            SqlText = "declare @dt as datetime=getdate();exec Airline_spAgencyLedger '" & Replace(ComboBoxCustomer.Text, "'", "''") & "',@dt,@dt,'Customer'"
            da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
            ' The cached table is cleared before Fill, so rows from an earlier check do not pile
            ' up and Rows(0) belongs to this query.
            If ds.Tables("CustomerDue") IsNot Nothing Then ds.Tables("CustomerDue").Clear()
            da.Fill(ds, "CustomerDue")
            ' If the ledger returns no rows, the balance check is skipped and only the credit
            ' limit test below applies.
            If ds.Tables("CustomerDue").Rows.Count > 0 Then
                If ds.Tables("CustomerDue").Rows(0).Item("AvailableBalance") <= 0 Then
                    MessageBox.Show("Customer has no available balance.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxDue.Focus()
                    NotValidData = True
                    Exit Function
                End If
            End If
            ' The due may not exceed TotalCreditLimit minus CurrentCredit, with a null
            ' CurrentCredit read as 0. For example, a limit of 10000 with 7000 used allows a due
            ' of up to 3000, so 3500 is rejected.
            If Val(TextBoxDue.Text) > GetSingleData("Customer", "CurrentDebit", "select TotalCreditLimit-coalesce(CurrentCredit,0) as CurrentDebit from Customer Where CUSTOMER_NAME='" & Replace(ComboBoxCustomer.Text, "'", "''") & "'") Then
                MessageBox.Show("Customer crosses the credit limit.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxDue.Focus()
                NotValidData = True
                Exit Function
            End If
        End If
        ' The function reaches this line only when every earlier check passed.
        NotValidData = False
    End Function

    ''' <summary>
    ''' The save button turns red on focus or hover and back to black when it loses focus or the
    ''' mouse leaves. The four handlers work as two pairs.
    ''' </summary>
    Private Sub btnSave_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.GotFocus
        ButtonSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.LostFocus
        ButtonSave.ForeColor = Color.Black
    End Sub

    Private Sub btnSave_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.MouseHover
        ButtonSave.ForeColor = Color.Red
    End Sub

    Private Sub btnSave_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.MouseLeave
        ButtonSave.ForeColor = Color.Black
    End Sub


    Private Sub DataGridView1_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' A row index of -1 is the header row, which holds no item data, so the handler ignores
        ' it.
        If e.RowIndex = -1 Then Exit Sub
        ' Weight and quantity are rounded by the row's own RoundingType before recalculation, so
        ' the row totals use the rounded figure. The value is written back only when rounding changes
        ' it: Mono raises CellValueChanged again for a value equal to the one the cell holds.
        If e.ColumnIndex = DataGridView1.Columns("ItemWeight").Index Then
            If SetRoundingModifiedValue(Val(DataGridView1("ItemWeight", e.RowIndex).Value), DataGridView1("RoundingType", e.RowIndex).Value) <> Val(DataGridView1("ItemWeight", e.RowIndex).Value) Then DataGridView1("ItemWeight", e.RowIndex).Value = SetRoundingModifiedValue(Val(DataGridView1("ItemWeight", e.RowIndex).Value), DataGridView1("RoundingType", e.RowIndex).Value)
            ' Recalculation runs after the rounded value is written back, so the row totals use
            ' the rounded weight.
            recalculateqty(e.RowIndex)
        ElseIf e.ColumnIndex = DataGridView1.Columns("Quantity").Index Then
            If SetRoundingModifiedValue(Val(DataGridView1("Quantity", e.RowIndex).Value), DataGridView1("RoundingType", e.RowIndex).Value) <> Val(DataGridView1("Quantity", e.RowIndex).Value) Then DataGridView1("Quantity", e.RowIndex).Value = SetRoundingModifiedValue(Val(DataGridView1("Quantity", e.RowIndex).Value), DataGridView1("RoundingType", e.RowIndex).Value)
            recalculateqty(e.RowIndex)
        ElseIf e.ColumnIndex = DataGridView1.Columns("ItemDiscount").Index Then
            ' Discount and charge edits trigger recalculation without rounding; only weight and
            ' quantity go through RoundingType.
            recalculateqty(e.RowIndex)
        ElseIf e.ColumnIndex = DataGridView1.Columns("ItemCharge").Index Then
            recalculateqty(e.RowIndex)
        End If
    End Sub

End Class
