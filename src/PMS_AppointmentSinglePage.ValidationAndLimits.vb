' Checks the appointment form before it is saved and keeps its bill totals in step with the item
' grid. It also handles a few control events and provides helpers for holidays, allowed weekdays
' and a daily test limit. NotValidData runs its checks in a fixed order and stops at the first
' failure: it shows a message, usually focuses the offending control and returns True.
' CalculateTotalRegistrationCharge writes the total charge and discount text boxes, and
' NotValidData later reads those same boxes. Its item-discount check therefore passes when the
' discount box still holds the last recalculated sum.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class PMS_AppointmentSinglePage
    Inherits System.Windows.Forms.Form

#Region "Form Level Variable"

#End Region
#Region "User Define Funtions"

    ''' <summary>
    ''' A True result means the form must not be saved. Besides validating, this function edits the
    ''' age combo boxes in place and may query the database and an external payment check.
    ''' </summary>
    Private Function NotValidData() As Boolean

        If Trim(TextBoxPatientName.Text) = "" Then
            MessageBox.Show("Please provide patient name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxPatientName.Focus()
            Return True
        Else
            ' Dots are removed before the numeric tests, so an entry of "1.5" becomes "15" and is
            ' validated as fifteen.
            ComboBoxPatientAgeYear.Text = ComboBoxPatientAgeYear.Text.Replace(".", "")
            ComboBoxPatientAgeMonth.Text = ComboBoxPatientAgeMonth.Text.Replace(".", "")
            ComboBoxPatientAgeDay.Text = ComboBoxPatientAgeDay.Text.Replace(".", "")

            ' The Or operator does not short-circuit, but Val returns 0 for non-numeric text, so
            ' the extra comparisons cannot fail. Years have no upper bound, months must be 0–11
            ' and days must be 0–30.
            If Not IsNumeric(ComboBoxPatientAgeYear.Text) Or Val(ComboBoxPatientAgeYear.Text) < 0 Then
                MessageBox.Show("Invalid Year of Age.")
                ComboBoxPatientAgeYear.Focus()
                Return True
            ElseIf Not IsNumeric(ComboBoxPatientAgeMonth.Text) Or Val(ComboBoxPatientAgeMonth.Text) < 0 Or Val(ComboBoxPatientAgeMonth.Text) > 11 Then
                MessageBox.Show("Invalid Year of Month.")
                ComboBoxPatientAgeMonth.Focus()
                Return True
            ElseIf Not IsNumeric(ComboBoxPatientAgeDay.Text) Or Val(ComboBoxPatientAgeDay.Text) < 0 Or Val(ComboBoxPatientAgeDay.Text) > 30 Then
                MessageBox.Show("Invalid Year of Day.")
                ComboBoxPatientAgeDay.Focus()
                Return True
            ElseIf Trim(ComboBoxSex.Text) = "" Then
                MessageBox.Show("Please provide patient gender", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                ComboBoxSex.Focus()
                Return True
            ElseIf PatientPhoneMandatory And Trim(TextBoxMobile.Text) = "" Then
                MessageBox.Show("Please provide phone number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxMobile.Focus()
                Return True
            ElseIf (PatientPhoneMandatory And Trim(TextBoxMobile.Text) <> "") Then
                ' The form is rejected once the number of patients already stored with this
                ' PatientPhone2 reaches the limit. For example, with a limit of 3 and a count of
                ' 3, the check fails. A limit of 0 or less turns the check off.
                If (MaxSamePhoneNo > 0 And MaxSamePhoneNo <= Val(GetSingleData("Patient", "NoofPhone", "select count(PatientPhone2) as NoofPhone from Patient Where PatientPhone2='" & Trim(TextBoxMobile.Text).Replace("'", "''") & "'"))) Then
                    MessageBox.Show("This Phone number crossed it's number of use limit " & MaxSamePhoneNo, belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxMobile.Focus()
                    Return True
                End If

            End If

            ' The second chain runs only when everything in the first chain passed.
            If PatientReferByMandatory And Trim(TextBoxDoctorCode.Text) = "" Then
                MessageBox.Show("Please provide Referred by", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxDoctorCode.Focus()
                Return True
            ElseIf PatientCareofMandatory And Trim(ComboBoxCareOf.Text) = "" Then
                MessageBox.Show("Please provide care of", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                ComboBoxCareOf.Focus()
                Return True
            ElseIf DataGridViewItemBill.Rows.Count < 1 Then
                MessageBox.Show("Please add a job", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                ComboBoxTests.Focus()
                Return True

            ElseIf FullAmountMoneyReceipt = True And LabelReturn.Text = "Due: " And Val(TextBoxChangeAmount.Text) > 0 Then
                MessageBox.Show("Full Amount is not paid")
                Me.Cursor = Cursors.Default
                Return True
            ElseIf Text = "OPD Registration" And IsConsultancyTypeMandatory = True And DataGridViewItemBill.Item("ItemNote", 0).Value = "" Then
                MessageBox.Show("Select Consultancy Type", belnelor)
                ComboBoxConsultancyTypeWithFee.Focus()
                Return True
            Else
                ' The discount is expressed as a percentage of the total charge and rounded to two
                ' places. For example, a discount of 150 on a total of 1000 gives 15.00.
                Dim Per As Double = Val((Val(TextBoxDiscountAmount.Text) * 100) / Val(TextBoxTotalRegistrationCharge.Text)).ToString("N2")

                ' The percentage limits apply only when no package is chosen and no health card
                ' type is shown.
                If ComboBoxPackages.Text.Trim = "" Then
                    If LabelHealthCardType.Text = "" Then
                        If Per > Val(TextBoxMaxDiscountLimit.Text) Then
                            MessageBox.Show("You can provide maximum " & Val(TextBoxMaxDiscountLimit.Text) & " % discount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                            NotValidData = True
                            TextBoxDiscountPercent.Focus()
                            Exit Function
                        ElseIf Trim(ComboBoxCareOf.Text) <> "" And CheckBoxRFDiscountBoth.Checked = True Then
                            If Per > Val(TextBoxRFDiscountLimitPercent.Text) Then

                                MessageBox.Show("You can provide maximum " & Val(TextBoxRFDiscountLimitPercent.Text) & " % discount when RF discount both", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                                NotValidData = True
                                TextBoxDiscountPercent.Focus()
                                Exit Function
                            End If
                        End If
                    End If
                End If
                ' When service types are listed, both the service-type discounts and the item
                ' discounts must add up to exactly the header discount.
                If DataGridViewServiceTypeBill.Rows.Count > 0 Then


                    Dim DiscountServiceTypeTotal As Decimal = 0D
                    Dim TotalPayment As Double = 0
                    Dim ItemDiscountTotal As Decimal = 0D


                    For RowIndex As Integer = 0 To DataGridViewServiceTypeBill.Rows.Count - 1

                        DiscountServiceTypeTotal = DiscountServiceTypeTotal + CDec(Val(DataGridViewServiceTypeBill.Item("Discount", RowIndex).Value))
                        TotalPayment = TotalPayment + Val(DataGridViewServiceTypeBill.Item("Payment", RowIndex).Value)
                    Next

                    ' Decimal sums make the comparison exact. For example, row discounts of 50 and
                    ' 25.5 must match a header discount of exactly 75.5.
                    If DiscountServiceTypeTotal <> CDec(Val(TextBoxDiscountAmount.Text)) Then
                        MessageBox.Show("Service type discount not equal to total discount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        NotValidData = True
                        TextBoxDiscountAmount.Focus()
                        Exit Function
                    End If

                    ' Every item row is summed, whatever its service type.
                    For RowIndex As Integer = 0 To DataGridViewItemBill.Rows.Count - 1
                        ItemDiscountTotal = ItemDiscountTotal + CDec(Val(DataGridViewItemBill.Item("ItemDiscountAmount", RowIndex).Value))
                    Next
                    If ItemDiscountTotal <> CDec(Val(TextBoxDiscountAmount.Text)) Then
                        MessageBox.Show("Item discount not equal to total discount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        NotValidData = True
                        TextBoxDiscountAmount.Focus()
                        Exit Function
                    End If

                End If


                ' Any payment type other than Cash needs a transaction ID. Card payments skip the
                ' duplicate lookup and the amount check below.
                If ComboBoxPaymentType.Text <> "Cash" Then

                    If TextBoxTransactionID.Text = "" Then
                        MessageBox.Show("Provide Transaction ID.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        NotValidData = True
                        TextBoxTransactionID.Focus()
                        Exit Function
                    Else
                        If ComboBoxPaymentType.Text <> "Card" Then
                            ' A non-empty result from the database function means the transaction
                            ' ID is already recorded for this payment type, ID and mobile number.
                            ' Quotes are doubled to keep the literal intact.
                            If GetSingleData("RegistrationPayments", "TransactionID", "select dbo.getPatientPaymentTransactionID('" + ComboBoxPaymentType.Text.Replace("'", "''") + "','" + TextBoxTransactionID.Text.Replace("'", "''") + "','" + TextBoxMobile.Text.Replace("'", "''") + "') as TransactionID") <> "" Then
                                MessageBox.Show("Transaction ID already used.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                                NotValidData = True
                                TextBoxTransactionID.Focus()
                                Exit Function
                            End If
                            ' The OleDb provider binds the ? placeholder by position, so the
                            ' parameter name has no effect.
                            SqlText = "SELECT top 1 [PaymentType],[PaymentLink],[UserName],[UserPassword],[PaymentTo],[PaymentMethod],[ContentType],[SearchField],[ConfirmationResult],[AmountField] FROM [AlnoLiaPaymentCredential] where [PaymentType]=?"
                            cmd = New OleDbCommand(SqlText, Conn)
                            cmd.Parameters.AddWithValue("@PaymentType", ComboBoxPaymentType.Text)
                            da.SelectCommand = cmd
                            ' DataAdapter.Fill adds rows to an existing table. Clearing the table
                            ' first stops Rows(0) from returning a credential left over from an
                            ' earlier call.
                            If ds.Tables("EFTPaymentCredentail") IsNot Nothing Then
                                ds.Tables("EFTPaymentCredentail").Clear()
                            End If
                            da.Fill(ds, "EFTPaymentCredentail")
                            ' When no credential row exists for the chosen payment type,
                            ' validation fails without moving focus.
                            If ds.Tables("EFTPaymentCredentail").Rows.Count < 1 Then
                                MessageBox.Show("No Credential. Please Contact With Belnelor.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                                NotValidData = True
                                Exit Function
                            Else
                                Dim dsRow As DataRow = ds.Tables("EFTPaymentCredentail").Rows(0)

                                Dim EFTAmount As Double = Val(CheckEFTTransactionAmount(dsRow("PaymentLink"), dsRow("UserName").ToString(), dsRow("UserPassword").ToString(), dsRow("PaymentTo").ToString(), dsRow("PaymentMethod").ToString(), dsRow("ContentType").ToString(), dsRow("AmountField").ToString(), TextBoxTransactionID.Text))
                                ' The transaction is rejected only when its confirmed amount is
                                ' below both the received amount and the final bill. For example,
                                ' an amount of 500 with 600 received and a bill of 550 fails,
                                ' while a bill of 450 passes.
                                If EFTAmount < Val(TextBoxReceivedAmount.Text) And EFTAmount < Val(TextBoxFinalBillWithEFT.Text) Then
                                    MessageBox.Show("Invalid Transaction. ", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                                    NotValidData = True
                                    TextBoxTransactionID.Focus()
                                    Exit Function
                                End If
                                dsRow = Nothing

                            End If
                        End If
                    End If
                End If
                ' Reached only when every check passed.
                Return False

            End If

        End If

    End Function


    ''' <summary>
    ''' Rebuilds the service-type grid and the total boxes from the item grid. total covers every
    ''' item row. total1 leaves out rows with a non-blank SupportingItemParent, so a parent of 300
    ''' with a supporting item of 100 gives 400 and 300.
    ''' </summary>
    Private Sub CalculateTotalRegistrationCharge()
        Dim total As Double = 0
        Dim total1 As Double = 0

        Dim RFTotal As Double = 0

        Dim itemDiscoutTotal As Double = 0

        For RowIndex As Integer = 0 To DataGridViewServiceTypeBill.RowCount - 1

            ' The loops below add into Bill and ServiceQuantity, so both must start from zero on
            ' every recalculation.
            DataGridViewServiceTypeBill.Item("Bill", RowIndex).Value = 0
            DataGridViewServiceTypeBill.Item("ServiceQuantity", RowIndex).Value = 0

            DataGridViewServiceTypeBill.Item("LessP", RowIndex).Value = 0

        Next
        For RowIndex As Integer = 0 To DataGridViewItemBill.RowCount - 1
            total = total + DataGridViewItemBill.Item("Amount", RowIndex).Value
            itemDiscoutTotal = itemDiscoutTotal + DataGridViewItemBill.Item("ItemDiscountAmount", RowIndex).Value


            If DataGridViewItemBill.Item("SupportingItemParent", RowIndex).Value.ToString.Trim = "" Then
                total1 = total1 + DataGridViewItemBill.Item("Amount", RowIndex).Value

            End If

            RFTotal = RFTotal + DataGridViewItemBill.Item("RF", RowIndex).Value

            ' An item is added to every service-type row whose ServiceType matches its
            ' ServiceType1. ServiceQuantity counts matching item rows, not units.
            For RowIndex2 As Integer = 0 To DataGridViewServiceTypeBill.RowCount - 1
                If DataGridViewServiceTypeBill.Item("ServiceType", RowIndex2).Value = DataGridViewItemBill.Item("ServiceType1", RowIndex).Value Then
                    ' LessP is overwritten by each matching item, so it ends up holding the
                    ' DiscountPercent of the last matching item row.
                    DataGridViewServiceTypeBill.Item("LessP", RowIndex2).Value = DataGridViewItemBill.Item("DiscountPercent", RowIndex).Value
                    DataGridViewServiceTypeBill.Item("Bill", RowIndex2).Value = Val(DataGridViewServiceTypeBill.Item("Bill", RowIndex2).Value) + Val(DataGridViewItemBill.Item("Amount", RowIndex).Value)
                    DataGridViewServiceTypeBill.Item("ServiceQuantity", RowIndex2).Value = Val(DataGridViewServiceTypeBill.Item("ServiceQuantity", RowIndex2).Value) + 1

                End If
            Next
        Next
        ' These assignments replace whatever the user typed, including the discount amount, which
        ' becomes the sum of the item discounts.
        TextBoxTotalRegistrationCharge.Text = total
        LabelTotalRF.Text = RFTotal
        TextBoxTotalTestCharge.Text = total1
        TextBoxDiscountAmount.Text = itemDiscoutTotal
    End Sub

    ''' <summary>
    ''' Recalculates the totals so the boxes reflect only the rows that remain.
    ''' </summary>
    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs)
        CalculateTotalRegistrationCharge()
    End Sub
#End Region

#Region "Control Event"

    ''' <summary>
    ''' The Patient dialog is modal, so this handler finishes only after the dialog closes. The
    ''' patient ID text box is handed to the dialog together with the value 1.
    ''' </summary>
    Private Sub ButtonNewPatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNewPatient.Click
        Dim Obj As New Patient
        Obj.PassTextbox(TextBoxPatientId, 1)
        Obj.ShowDialog()

    End Sub

    Private Sub TextBoxTrackNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' This runs on every text change: it redraws the barcode and queries the room number of
        ' the first registration with this track number.
        DrawBarCode(TextBoxTrackNumber.Text, PictureBoxLastEntryTrackNumberBarcode, 1, 18)
        LabelLastRoomNo.Text = GetSingleData("Registration", "RoomNo", "select top 1 RoomNo from Registration Where TrackNumber='" & TextBoxTrackNumber.Text.Replace("'", "''") & "'")
    End Sub

#End Region

#Region "Function"
    ''' <summary>
    ''' Returns the reason of the first holiday row matching the selected appointment date. It
    ''' returns an empty string when there is no match, and also after showing the message of any
    ''' error.
    ''' </summary>
    Private Function CompanyHolyDay() As String
        Try
            Dim ParentRows() As DataRow = datasetLocal.Tables("CompanyHolyday").Select("HolydayDate = '" & DateTimePickerAppointment.Value.Date & "'")
            If ParentRows.Length > 0 Then
                Return ParentRows(0)("HolydayReason")

            End If
            Return ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' dbdays is read one character at a time, and each character is compared with a weekday number
    ''' from 1 (Sunday) to 7 (Saturday). For example, "246" allows a Monday, since Monday's
    ''' DayOfWeek of 1 becomes 2. A blank string allows no day.
    ''' </summary>
    Private Function ValidDay(ByVal dbdays As String) As Boolean
        If Trim(dbdays) = "" Then Return False

        Dim todayNumber As Integer

        todayNumber = DateTimePickerAppointment.Value.DayOfWeek + 1

        Dim daynumber As String

        Dim Length As Integer = Len(dbdays)
        Dim i As Integer
        daynumber = ""
        For i = 1 To Length
            daynumber = Mid(dbdays, i, 1)
            If daynumber = todayNumber Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' A count of 0 is always allowed. Otherwise the test is refused once the count reaches the
    ''' label's maximum: with a maximum of 20, a count of 19 passes and 20 fails. CInt throws if the
    ''' label is not numeric.
    ''' </summary>
    Private Function ValidNumberOfTest(ByVal NumberOfTest As Integer) As Boolean
        If NumberOfTest = 0 Then Return True
        If CInt(LabelMaxTestPerDay.Text) <= NumberOfTest Then Return False
        Return True
    End Function
#End Region
End Class
