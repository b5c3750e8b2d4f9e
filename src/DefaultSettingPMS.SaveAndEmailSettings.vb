Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio

Partial Public Class DefaultSettingPMS
    Inherits System.Windows.Forms.Form

    ''' <summary>The settings row's columns and what DefaultSettingPMS_Load shows them in, read back for saving.</summary>
    Private Function SettingValues() As Object()()
        ' The nested IIf tests the radio buttons in the order Service, ServiceType, Service+Card,
        ' and falls back to "CardCalculation". DefaultSettingPMS_Load checks the card-calculation
        ' button for any text other than the first three, so every value written here loads back
        ' to the same button.
        Dim RFPaymentType As String = IIf(RadioButtonRFfromService.Checked, "Service", IIf(RadioButtonRFfromServiceType.Checked, "ServiceType", IIf(RadioButtonRFfromServiceCard.Checked, "Service+Card", "CardCalculation")))
        ' Each inner array holds a column name and then its value. ButtonSave_Click builds the SET
        ' list and the parameter list from this one array, so a name and its value are always kept
        ' in the same position. Val turns blank or non-numeric text into 0. The appointment times
        ' use "H:mm:ss", so 8 AM is saved as "8:00:00", the same text Load uses as its default.
        Return {
            New Object() {"FullAmountMoneyReceipt", CheckBoxFullAmountMoneyReceipt.Checked}, New Object() {"SampleCollectionCheck", CheckBoxSampleCollectionCheck.Checked},
            New Object() {"ServerName", TextBoxServerName.Text}, New Object() {"UploadPortNo", TextBoxUploadPortNo.Text},
            New Object() {"UploadUserName", TextBoxUploadUserName.Text}, New Object() {"UploadUserPassword", TextBoxUploadUserPassword.Text},
            New Object() {"PMSUserSaleDisplay", CheckBoxPMSUserSaleDisplay.Checked}, New Object() {"PatientBasicInfoEditFromRegistration", CheckBoxPatientBasicInfoEditFromRegistration.Checked},
            New Object() {"LISBarcode8Bit", ComboBoxLISBarcode8Bit.Text}, New Object() {"PMSServicePaymentEntry", CheckBoxPMSServicePaymentEntry.Checked},
            New Object() {"PatientIDAsHealthCard", CheckBoxPatientIDAsHealthCard.Checked}, New Object() {"PatientAppointmentReportOn", CheckBoxPatientAppointmentReportOn.Checked},
            New Object() {"PatientAppointmentReportOnTime", DateTimePickerPatientAppointmentReportOnTime.Value.ToString("HH:mm:ss")}, New Object() {"PatientPrintQuantity", Val(ComboBoxPatientPrintQuantity.Text)},
            New Object() {"PatientRFEdit", CheckBoxPatientRFEdit.Checked}, New Object() {"PatientCareOfEdit", CheckBoxPatientCareOfEdit.Checked},
            New Object() {"AutoIncludeSupportingItemPMSRegistration", CheckBoxAutoIncludeSupportingItemPMSRegistration.Checked}, New Object() {"PrintInCompanyPad", CheckBoxPrintInCompanyPad.Checked},
            New Object() {"PMSMoneyReceiptDouble", CheckBoxPMSMoneyReceiptDouble.Checked}, New Object() {"BarCodeHeight", Val(ComboBoxBarCodeHeight.Text)},
            New Object() {"ReportDeliveryRoom", TextBoxReportDeliveryRoom.Text}, New Object() {"PatientPhoneMandatory", CheckBoxPatientPhoneMandatory.Checked},
            New Object() {"PatientReferByMandatory", CheckBoxPatientReferByMandatory.Checked}, New Object() {"PatientCareofMandatory", CheckBoxPatientCareOfMandatory.Checked},
            New Object() {"MoneyReceiptMessage", TextBoxMoneyReceiptMessage.Text}, New Object() {"TestResultWBCProfileAutoCal", CheckBoxTestResultWBCProfileAutoCal.Checked},
            New Object() {"TestResultAutoFormat", CheckBoxTestResultAutoFormat.Checked}, New Object() {"DiagnosticReportFooterLeftMargin", ComboBoxFooterLeftMargin.Text},
            New Object() {"DiagnosticReportFooterTopMargin", ComboBoxFooterTopMargin.Text}, New Object() {"DiagnosticReportFooterWidth", Val(ComboBoxFooterWidth.Text)},
            New Object() {"DiagnosticReportFooterHeight", Val(ComboBoxFooterHeight.Text)}, New Object() {"SpellCheck", CheckBoxSpellCheck.Checked},
            New Object() {"RFDiscountBoth", CheckBoxRFDiscountBoth.Checked}, New Object() {"TestResultWBCProfile3Parts", CheckBoxTestResultWBCProfile3Parts.Checked},
            New Object() {"ReportDeliveryTimeMessage", TextBoxReportDeliveryTimeMessage.Text}, New Object() {"RFDiscountLimitPercent", Val(TextBoxRFDiscountLimitPercent.Text)},
            New Object() {"RFDiscountHospitalPortionPercent", Val(TextBoxRFDiscountHospitalPortionPercent.Text)}, New Object() {"DiagnosticReportSMS", TextBoxDiagnosticReportSMS.Text},
            New Object() {"SMSDefaultRecipient", TextBoxSMSDeaultRecipient.Text}, New Object() {"MaxSamePhoneNo", Val(TextBoxMaxSamePhoneNo.Text)},
            New Object() {"AutoPrintAdmissionForm", CheckBoxAutoPrintAdmissionForm.Checked}, New Object() {"AutoShowIPDPaymentForm", CheckBoxAutoShowIPDPaymentForm.Checked},
            New Object() {"AutoPrintIPDPayment", CheckBoxAutoPrintIPDPayment.Checked}, New Object() {"IsAdmissionLocationNotMandatory", CheckBoxIsAdmissionLocationNotMandatory.Checked},
            New Object() {"ShowCareOf", CheckBoxShowCareof.Checked}, New Object() {"IsConsultancyTypeMandatory", CheckBoxConsultancyType.Checked},
            New Object() {"IsIPDAdmitUnderMandatory", CheckBoxIPDAdmitUnder.Checked}, New Object() {"IsIPDAdmitForMandatory", CheckBoxIPDAdmitFor.Checked},
            New Object() {"IsIPDReferredByMandatory", CheckBoxIPDReferredby.Checked}, New Object() {"IsIPDHealthCardMandatory", CheckBoxIPDHealthCardMandatory.Checked},
            New Object() {"AppointmentTimeStarts", DateTimePickerAppointmentStartTime.Value.ToString("H:mm:ss")}, New Object() {"AppointmentInterval", ComboBoxAppointmentInterval.Text},
            New Object() {"AppointmentTimeStartsDiag", DateTimePickerDiagAppointmentStartTime.Value.ToString("H:mm:ss")}, New Object() {"AppointmentIntervalDiag", ComboBoxDiagAppointmentInterval.Text},
            New Object() {"PrescriptionInvestigationFrom", ComboBoxShowInvestigation.Text}, New Object() {"NumberOfDiagnosticBooth", ComboBoxNumberOfDiagnosticBooth.Text},
            New Object() {"ShowDiagnosticBoothNo", CheckBoxShowDiagnosticBoothNo.Checked}, New Object() {"RFPaymentType", RFPaymentType}}
    End Function

    ''' <summary>
    ''' The Load handler sets CheckBoxAutoUpdateERPSoftware.Checked from AdminPage. While formshown
    ''' is still 0, the CheckedChanged handler ignores that change, so loading the form does not
    ''' write the value back.
    ''' </summary>
    Private Sub DefaultSettingPMS_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        formshown = 1
    End Sub

    ''' <summary>Saves the settings and the e-mail setting chosen in ComboBoxEmailFor.</summary>
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' Answering No leaves before the connection is opened or anything is written.
        If MessageBox.Show("Do you want to save the settings?", belnelor, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' All form values are read once, before the connection opens.
        Dim Values()() As Object = SettingValues()
        Try
            ' The three statements share this one open connection. The Finally block closes it on
            ' success, on failure and on Exit Sub.
            Conn.Open()
            ' For example, the command text starts "update DefaultSettingPMS set
            ' FullAmountMoneyReceipt=?, SampleCollectionCheck=?, ...". The values follow in the
            ' same order, because OleDb binds ? placeholders by position. There is no WHERE
            ' clause, so every row of DefaultSettingPMS receives these values, and Load reads only
            ' the top row.
            ExecuteWith("update DefaultSettingPMS set " & String.Join(", ", Values.Select(Function(v) v(0) & "=?")), Values.Select(Function(v) v(1)).ToArray)
            ' A blank or whitespace-only name skips the e-mail save. The empty entry that Load
            ' adds to the combo is therefore never stored.
            If ComboBoxEmailFor.Text.Trim <> "" Then
                ' The delete and the insert that follows together replace any existing rows with
                ' this name in the Patient Management module, so saving the same name twice leaves
                ' one row.
                ExecuteWith("delete from EmailCommunication where ForModule='Patient Management' and EmailFor=?", ComboBoxEmailFor.Text)
                ' SMTPPort goes through Val, so "587" is stored as 587 and a blank box as 0.
                ExecuteWith("insert into EmailCommunication (EmailFor, NetworkCredentialUserName, NetworkCredentialPassword, SMTPHost, MailFrom, MailTo, MailSubject, MailBody, ForModule, SMTPPort) values (?,?,?,?,?,?,?,?,'Patient Management',?)", ComboBoxEmailFor.Text, TextBoxNetworkCredentialUserName.Text, TextBoxNetworkCredentialPassword.Text, TextBoxSMTPHost.Text, TextBoxMailFrom.Text, TextBoxMailTo.Text, TextBoxMailSubject.Text, TextBoxMailBody.Text, Val(TextBoxSMTPPort.Text))
            End If
        Catch ex As Exception
            ' If the e-mail statements fail, the settings update above has already run, and
            ' nothing here undoes it.
            MessageBox.Show(ex.Message, belnelor)
            ' Leaving here skips the "Saved" message, but the Finally block still runs.
            Exit Sub
        Finally
            Conn.Close()
        End Try
        ' This is reached only when no statement threw.
        MessageBox.Show("Saved", belnelor)
    End Sub

    ''' <summary>The chosen e-mail setting's fields come into the boxes.</summary>
    Private Sub ComboBoxEmailFor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEmailFor.SelectedIndexChanged
        ' The eight columns are selected in the same order as the Boxes array below. The Patient
        ' Management filter matches the rows Load lists in the combo.
        Dim Mail As DataTable = FillWith("PMS_Email_Selected", "select NetworkCredentialUserName, NetworkCredentialPassword, SMTPHost, MailFrom, MailTo, MailSubject, MailBody, SMTPPort from EmailCommunication where ForModule='Patient Management' and EmailFor=?", ComboBoxEmailFor.Text)
        Dim Boxes() As TextBox = {TextBoxNetworkCredentialUserName, TextBoxNetworkCredentialPassword, TextBoxSMTPHost, TextBoxMailFrom, TextBoxMailTo, TextBoxMailSubject, TextBoxMailBody, TextBoxSMTPPort}
        ' The index k addresses both the box and the column, so the SELECT list and Boxes must
        ' keep the same order.
        For k As Integer = 0 To Boxes.Length - 1
            ' Only the first matching row is used. With no match, for example the blank combo
            ' entry, every box is cleared. Joining with "" turns DBNull into an empty string and a
            ' numeric port into text.
            Boxes(k).Text = If(Mail.Rows.Count > 0, Mail.Rows(0)(k) & "", "")
        Next
    End Sub

    ''' <summary>The choice is kept in AdminPage, where the program looks for it at start.</summary>
    Private Sub CheckBoxAutoUpdateERPSoftware_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoUpdateERPSoftware.CheckedChanged
        ' Load assigns Checked before it sets Enabled, so the Enabled test alone would not stop a
        ' write during loading; the formshown test does. For a non-support user the box is
        ' disabled, so no change is written.
        If formshown = 0 Or Not CheckBoxAutoUpdateERPSoftware.Enabled Then Exit Sub
        Try
            Conn.Open()
            ' There is no WHERE clause, so every AdminPage row gets the value. Load reads it back
            ' with coalesce, which treats null as unchecked.
            ExecuteWith("update AdminPage set AutoUpdateCheck=?", CheckBoxAutoUpdateERPSoftware.Checked)
        Catch ex As Exception
            ' A failed write shows the message, but the box keeps its new checked state.
            MessageBox.Show(ex.Message, belnelor)
        Finally
            Conn.Close()
        End Try
    End Sub
End Class
