' Checks the appointment form before it is saved, totals the job grid into per-service-type rows,
' and tests the appointment date against holidays, allowed weekdays and daily limits. NotValidData
' runs its checks in a fixed order and stops at the first failure: it shows a message, focuses the
' offending control and returns True, so False means every check passed. Its discount-percent
' check reads TextBoxTotalRegistrationCharge, which CalculateTotalRegistrationCharge writes, so
' that total must be current before validation. Database lookups go through GetSingleData, and the
' payment credential lookup uses the shared cmd, da and ds objects.
Imports System.Data.OleDb
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class PMS_AppointmentEvening
    Inherits System.Windows.Forms.Form

    Private Function NotValidData() As Boolean
        If Trim(TextBoxPatientName.Text) = "" Then
            MessageBox.Show("Please provide patient name", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxPatientName.Focus()
            Return True
        End If

        ' Dots are stripped before the numeric checks, so "5." passes as 5 and "1.5" is checked as
        ' 15.
        ComboBoxPatientAgeYear.Text = ComboBoxPatientAgeYear.Text.Replace(".", "")
        ComboBoxPatientAgeMonth.Text = ComboBoxPatientAgeMonth.Text.Replace(".", "")
        ComboBoxPatientAgeDay.Text = ComboBoxPatientAgeDay.Text.Replace(".", "")
        ' Or does not short-circuit, so Val runs even on non-numeric text, where it yields 0.
        ' Blank text fails IsNumeric, so every age part needs a value, even if that value is 0.
        If Not IsNumeric(ComboBoxPatientAgeYear.Text) Or Val(ComboBoxPatientAgeYear.Text) < 0 Then
            MessageBox.Show("Invalid Year of Age.")
            ComboBoxPatientAgeYear.Focus()
            Return True
        End If

        ' Months are accepted from 0 to 11 and, in the next check, days from 0 to 30. Together
        ' with the year, these describe an age rather than a date.
        If Not IsNumeric(ComboBoxPatientAgeMonth.Text) Or Val(ComboBoxPatientAgeMonth.Text) < 0 Or Val(ComboBoxPatientAgeMonth.Text) > 11 Then
            MessageBox.Show("Invalid Year of Month.")
            ComboBoxPatientAgeMonth.Focus()
            Return True
        End If

        If Not IsNumeric(ComboBoxPatientAgeDay.Text) Or Val(ComboBoxPatientAgeDay.Text) < 0 Or Val(ComboBoxPatientAgeDay.Text) > 30 Then
            MessageBox.Show("Invalid Year of Day.")
            ComboBoxPatientAgeDay.Focus()
            Return True
        End If

        If Trim(ComboBoxSex.Text) = "" Then
            MessageBox.Show("Please provide patient gender", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ComboBoxSex.Focus()
            Return True
        End If

        If PatientPhoneMandatory = True And Trim(TextBoxMobile.Text) = "" Then
            MessageBox.Show("Please provide phone number", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxMobile.Focus()
            Return True
        End If

        If PatientPhoneMandatory = True And Trim(TextBoxMobile.Text) <> "" Then
            ' A MaxSamePhoneNo of 0 turns this limit off. With a limit of 3, the form is rejected
            ' once 3 existing patients already share the number, so a fourth cannot be added. The
            ' count only runs when a phone number is mandatory.
            If MaxSamePhoneNo > 0 And MaxSamePhoneNo <= Val(GetSingleData("Patient", "NoofPhone", "select count(PatientPhone2) as NoofPhone from Patient Where PatientPhone2='" & Trim(TextBoxMobile.Text).Replace("'", "''") & "'")) Then
                MessageBox.Show("This Phone number crossed it's number of use limit " & MaxSamePhoneNo, belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxMobile.Focus()
                Return True
            End If
        End If

        If PatientReferByMandatory = True And Trim(TextBoxDoctorCode.Text) = "" Then
            MessageBox.Show("Please provide Referred by", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxDoctorCode.Focus()
            Return True
        End If

        If PatientCareofMandatory = True And Trim(TextBoxCareOfCode.Text) = "" Then
            MessageBox.Show("Please provide care of", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            TextBoxCareOfCode.Focus()
            Return True
        End If

        If DataGridView2.Rows.Count < 1 Then
            MessageBox.Show("Please add a job", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ComboBoxTests.Focus()
            Return True
        End If

        ' A single job row that carries its own DiscountPercent blocks any manual discount amount.
        For Counter = 0 To DataGridView2.Rows.Count - 1
            If Val(DataGridView2.Item("DiscountPercent", Counter).Value) > 0 And Val(TextBoxDiscountAmount.Text) > 0 Then
                MessageBox.Show("You can not give discount when card discount is active.")
                TextBoxDiscountAmount.Focus()
                Return True
            End If
        Next
        ' Only the first job row's ItemNote is checked, and only on the form titled "OPD
        ' Registration".
        If Text = "OPD Registration" And IsConsultancyTypeMandatory = True And DataGridView2.Item("ItemNote", 0).Value = "" Then
            MessageBox.Show("Select Consultancy Type", belnelor)
            ComboBoxConsultancyTypeWithFee.Focus()
            Return True
        End If

        ' The discount is converted to a percent of the total charge and rounded to two places
        ' through the "N2" format. For example, 150 off 1000 gives 15.00.
        Dim DiscountLimitPercent As Double = CDbl(Val(Val(TextBoxDiscountAmount.Text) * 100 / Val(TextBoxTotalRegistrationCharge.Text)).ToString("N2"))
        ' Discount limits are enforced only when no package is selected. When the care-of field is
        ' filled and the RF-discount-both box is checked, the RF percent limit also applies, on
        ' top of the general maximum.
        If ComboBoxPackages.Text.Trim = "" Then
            If DiscountLimitPercent > Val(TextBoxMaxDiscountLimit.Text) Then
                MessageBox.Show("You can provide maximum " & Val(TextBoxMaxDiscountLimit.Text) & " % discount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxDiscountPercent.Focus()
                Return True
            End If
            If Trim(ComboBoxCareOf.Text) <> "" And CheckBoxRFDiscountBoth.Checked = True Then
                If DiscountLimitPercent > Val(TextBoxRFDiscountLimitPercent.Text) Then
                    MessageBox.Show("You can provide maximum " & Val(TextBoxRFDiscountLimitPercent.Text) & " % discount when RF discount both", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxDiscountPercent.Focus()
                    Return True
                End If
            End If
        End If

        ' The per-service-type discounts in DataGridView1 must add up exactly to the overall
        ' discount amount. Both sides are compared as Decimal, so rounding differences also fail.
        If DataGridView1.Rows.Count > 0 Then
            Dim DiscountAmount As Decimal = 0D
            Dim PaymentAmount = 0.0
            For Counter = 0 To DataGridView1.Rows.Count - 1
                DiscountAmount = DiscountAmount + CDec(Val(DataGridView1.Item("Discount", Counter).Value))
                PaymentAmount = PaymentAmount + Val(DataGridView1.Item("Payment", Counter).Value)

            Next
            If DiscountAmount <> CDec(Val(TextBoxDiscountAmount.Text)) Then
                MessageBox.Show("Service type discount not equal to total discount", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxDiscountAmount.Focus()
                Return True
            End If
        End If

        ' Every payment type other than "Cash" needs a transaction ID. A non-empty result from the
        ' database function means the ID is already in use.
        If ComboBoxPaymentType.Text <> "Cash" Then
            If TextBoxTransactionID.Text = "" Then
                MessageBox.Show("Provide Transaction ID.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxTransactionID.Focus()
                Return True
            End If

            If GetSingleData("RegistrationPayments", "TransactionID", "select dbo.getPatientPaymentTransactionID('" & ComboBoxPaymentType.Text.Replace("'", "''") & "','" & TextBoxTransactionID.Text.Replace("'", "''") & "','" & TextBoxMobile.Text.Replace("'", "''") & "') as TransactionID") <> "" Then
                MessageBox.Show("Transaction ID already used.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                TextBoxTransactionID.Focus()
                Return True
            End If


            ' "Card" payments stop after the reuse check. Other electronic types are verified
            ' online with credentials read for that payment type.
            If ComboBoxPaymentType.Text <> "Card" Then

                SqlText = "SELECT top 1 [PaymentType],[PaymentLink],[UserName],[UserPassword],[PaymentTo],[PaymentMethod],[ContentType],[SearchField],[ConfirmationResult],[AmountField] FROM [AlnoLiaPaymentCredential] where [PaymentType]=?"
                cmd = New OleDbCommand(SqlText, Conn)
                cmd.Parameters.AddWithValue("@PaymentType", ComboBoxPaymentType.Text)
                da.SelectCommand = cmd
                ' The cached table is cleared before Fill, so rows from an earlier payment type
                ' cannot be mixed with the new result.
                If Not ds.Tables("EFTPaymentCredentail") Is Nothing Then
                    ds.Tables("EFTPaymentCredentail").Clear()
                End If
                da.Fill(ds, "EFTPaymentCredentail")
                If ds.Tables("EFTPaymentCredentail").Rows.Count < 1 Then
                    MessageBox.Show("No Credential. Please Contact With Brightwave Systems.", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Return True
                End If
                Dim dr As DataRow = ds.Tables("EFTPaymentCredentail").Rows(0)

                Dim Amount = Val(CheckEFTTransactionAmount(dr.Item("PaymentLink"), dr.Item("UserName").ToString, dr.Item("UserPassword").ToString, dr.Item("PaymentTo").ToString, dr.Item("PaymentMethod").ToString, dr.Item("ContentType").ToString, dr.Item("AmountField").ToString, TextBoxTransactionID.Text))

                ' The transaction is rejected only if the verified amount is below both the
                ' received amount and the final bill. With received 600 and final 550, an amount
                ' of 500 fails and 580 passes.
                If Amount < Val(TextBoxReceivedAmount.Text) And Amount < Val(TextBoxFinalBillWithEFT.Text) Then
                    MessageBox.Show("Invalid Transaction. ", belnelor, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    TextBoxTransactionID.Focus()
                    Return True
                End If
                dr = Nothing
            End If
        End If

        ' Reaching this line means every check above succeeded.
        Return False
    End Function

    ''' <summary>
    ''' Rebuilds all totals from DataGridView2 on each call. Bill and ServiceQuantity are reset to
    ''' zero first, so repeated calls do not add up twice.
    ''' </summary>
    Private Sub CalculateTotalRegistrationCharge()
        Dim TotalSupportingCharge = 0.0
        Dim TotalTestCharge = 0.0
        Dim TotalRF = 0.0
        For Counter = 0 To DataGridView1.RowCount - 1
            DataGridView1.Item("Bill", Counter).Value = 0
            DataGridView1.Item("ServiceQuantity", Counter).Value = 0
        Next
        For Counter = 0 To DataGridView2.RowCount - 1
            ' The registration charge counts every row. The test charge only counts rows whose
            ' SupportingItemParent is blank, which excludes supporting items.
            TotalSupportingCharge += DataGridView2.Item("Amount", Counter).Value

            If DataGridView2.Item("SupportingItemParent", Counter).Value.ToString.Trim = "" Then
                TotalTestCharge += DataGridView2.Item("Amount", Counter).Value
            End If
            TotalRF += DataGridView2.Item("RF", Counter).Value
            ' Each job is matched to service-type rows by comparing ServiceType with ServiceType1.
            ' For example, two jobs of one type costing 200 and 300 give that row Bill 500 and
            ' ServiceQuantity 2.
            For Counter1 = 0 To DataGridView1.RowCount - 1
                If DataGridView1.Item("ServiceType", Counter1).Value = DataGridView2.Item("ServiceType1", Counter).Value Then
                    DataGridView1.Item("Bill", Counter1).Value = Val(DataGridView1.Item("Bill", Counter1).Value) + Val(DataGridView2.Item("Amount", Counter).Value)
                    DataGridView1.Item("ServiceQuantity", Counter1).Value = Val(DataGridView1.Item("ServiceQuantity", Counter1).Value) + 1
                End If
            Next
        Next
        TextBoxTotalRegistrationCharge.Text = TotalSupportingCharge
        LabelTotalRF.Text = TotalRF
        TextBoxTotalTestCharge.Text = TotalTestCharge

    End Sub

    Private Sub DataGridView1_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs)
        ' Recomputes every total from scratch after rows are removed.
        CalculateTotalRegistrationCharge()
    End Sub

    Private Sub ButtonNewPatient_Click(sender As Object, e As EventArgs) Handles ButtonNewPatient.Click
        Dim newPatient As New Patient
        ' The dialog receives the patient ID text box in add-new mode and is shown modally.
        newPatient.PassTextbox(TextBoxPatientId, EntryMode.AddNewMode)
        newPatient.ShowDialog()
    End Sub

    Private Sub TextBoxTrackNumber_TextChanged(sender As Object, e As EventArgs) Handles TextBoxTrackNumber.TextChanged
        ' Each change of the track number redraws the barcode and looks up the room of the most
        ' recent registration with that number.
        DrawBarCode(TextBoxTrackNumber.Text, PictureBoxLastEntryTrackNumberBarcode, 1, 18)
        LabelLastRoomNo.Text = GetSingleData("Registration", "RoomNo", "select top 1 RoomNo from Registration Where TrackNumber='" & TextBoxTrackNumber.Text.Replace("'", "''") & "'")
    End Sub

    Private Function CompanyHolyDay() As String
        Try
            ' The date is joined into the filter as text, so the match depends on how the current
            ' culture formats dates. An empty result means the day is not a holiday; on an error,
            ' the message is shown and the day is treated as a working day.
            Dim HolyDayRows = datasetLocal.Tables("CompanyHolyday").Select("HolydayDate = '" & DateTimePickerAppointment.Value.Date & "'")
            If HolyDayRows.Length > 0 Then
                Return HolyDayRows(0)("HolydayReason")
            Else
                Return ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' dbdays is a string of single-digit day numbers, with Sunday as 1 (DayOfWeek plus one). For
    ''' example, "246" allows Monday, Wednesday and Friday. A blank string allows no day.
    ''' </summary>
    Private Function ValidDay(ByVal dbdays As String) As Boolean
        If Trim(dbdays) = "" Then
            Return False
        End If
        Dim dtpday As Integer = DateTimePickerAppointment.Value.DayOfWeek + 1
        Dim numberPlusOne As String = ""
        For Counter = 1 To Len(dbdays)
            numberPlusOne = Mid(dbdays, Counter, 1)
            ' The one-character string is compared with the Integer through implicit conversion.
            If numberPlusOne = dtpday Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' A count of zero always passes. Otherwise, the count must stay strictly below the daily
    ''' maximum: with a maximum of 20, a count of 19 passes and 20 fails. CInt throws if the label
    ''' text is not numeric.
    ''' </summary>
    Private Function ValidNumberOfTest(ByVal NumberOfTest As Integer) As Boolean
        If NumberOfTest = 0 Then
            Return True
        End If

        If CInt(LabelMaxTestPerDay.Text) > NumberOfTest Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function ValidNumberOfAppointment(ByVal NumberOfAppointment As Integer) As Boolean
        If NumberOfAppointment = 0 Then
            Return True
        End If

        ' This check uses the same LabelMaxTestPerDay value as ValidNumberOfTest.
        If CInt(LabelMaxTestPerDay.Text) > NumberOfAppointment Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
