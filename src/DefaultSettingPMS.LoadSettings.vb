' Loads the stored patient-management defaults into this settings form when it opens. The first
' row of DefaultSettingPMS is read into the shared dataset and copied onto the form's controls.
' The EmailCommunication rows for this module are then loaded into the e-mail combo. The
' auto-update flag is read from AdminPage. Some controls are shown or enabled only when the
' signed-in user name is "support". The adapter da, dataset ds, connection Conn and SqlText are
' shared members that this handler reuses for each query in turn.
Imports ClassLibraryMicrosoftVisualStudio
Imports ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio
Partial Public Class DefaultSettingPMS
    Inherits System.Windows.Forms.Form


#Region "Data"
    
    ''' <summary>
    ''' Runs once when the form loads. The table must return at least one row, because Rows(0) is
    ''' read with no count check.
    ''' </summary>
    Private Sub DefaultSettingPMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        ' ToLower makes the user-name match case-insensitive, so "Support" or "SUPPORT" also
        ' reveals the checkbox.
        CheckBoxPatientCareOfEdit.Visible = IIf(RegisterMicrosoftVisualStudio.UserName.ToLower = "support", True, False)

        SqlText = "SELECT top 1 * FROM [DefaultSettingPMS]"
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        ' Clearing an existing table first stops Fill from appending a second copy of the row when
        ' the form is opened again in the same session.
        If ds.Tables("PMS_Default_Setting") Is Nothing = False Then ds.Tables("PMS_Default_Setting").Clear()
        da.Fill(ds, "PMS_Default_Setting")
        ' Columns read without an IsDBNull check must hold a value, or the implicit conversion to
        ' the control's type fails. Columns wrapped in IIf(IsDBNull(...)) fall back to False, 0,
        ' "" or "NULL" instead. IIf evaluates both branches, which is harmless here because
        ' reading a DBNull item does not throw.
        With ds.Tables("PMS_Default_Setting").Rows(0)
            Me.CheckBoxFullAmountMoneyReceipt.Checked = .Item("FullAmountMoneyReceipt")
            Me.CheckBoxSampleCollectionCheck.Checked = .Item("SampleCollectionCheck")
            Me.TextBoxServerName.Text = .Item("ServerName")
            Me.TextBoxUploadPortNo.Text = .Item("UploadPortNo")
            Me.TextBoxUploadUserName.Text = .Item("UploadUserName")
            Me.TextBoxUploadUserPassword.Text = .Item("UploadUserPassword")
            Me.CheckBoxPMSUserSaleDisplay.Checked = .Item("PMSUserSaleDisplay")
            Me.CheckBoxPatientBasicInfoEditFromRegistration.Checked = IIf(IsDBNull(.Item("PatientBasicInfoEditFromRegistration")), False, .Item("PatientBasicInfoEditFromRegistration"))
            Me.ComboBoxLISBarcode8Bit.Text = IIf(IsDBNull(.Item("LISBarcode8Bit")), "NULL", .Item("LISBarcode8Bit"))
            Me.CheckBoxPMSServicePaymentEntry.Checked = .Item("PMSServicePaymentEntry")
            Me.CheckBoxPatientIDAsHealthCard.Checked = .Item("PatientIDAsHealthCard")
            Me.CheckBoxPatientAppointmentReportOn.Checked = .Item("PatientAppointmentReportOn")
            ' The date string and the stored time are joined and converted back to a Date. A
            ' stored value of 14:30:00 therefore gives today at 14:30, and only the time part
            ' matters to the picker.
            Me.DateTimePickerPatientAppointmentReportOnTime.Value = Now.Date & " " & .Item("PatientAppointmentReportOnTime").ToString
            Me.ComboBoxPatientPrintQuantity.Text = .Item("PatientPrintQuantity")
            Me.CheckBoxPatientRFEdit.Checked = .Item("PatientRFEdit")
            Me.CheckBoxPatientCareOfEdit.Checked = .Item("PatientCareOfEdit")
            Me.CheckBoxAutoIncludeSupportingItemPMSRegistration.Checked = .Item("AutoIncludeSupportingItemPMSRegistration")
            Me.CheckBoxPrintInCompanyPad.Checked = .Item("PrintInCompanyPad")
            Me.CheckBoxPMSMoneyReceiptDouble.Checked = .Item("PMSMoneyReceiptDouble")
            Me.ComboBoxBarCodeHeight.Text = .Item("BarCodeHeight")
            Me.TextBoxReportDeliveryRoom.Text = .Item("ReportDeliveryRoom")
            Me.CheckBoxPatientPhoneMandatory.Checked = .Item("PatientPhoneMandatory")
            Me.CheckBoxPatientReferByMandatory.Checked = .Item("PatientReferByMandatory")
            Me.CheckBoxPatientCareOfMandatory.Checked = .Item("PatientCareofMandatory")
            Me.TextBoxMoneyReceiptMessage.Text = .Item("MoneyReceiptMessage")
            Me.CheckBoxTestResultWBCProfileAutoCal.Checked = .Item("TestResultWBCProfileAutoCal")
            Me.CheckBoxTestResultAutoFormat.Checked = .Item("TestResultAutoFormat")
            Me.ComboBoxFooterLeftMargin.Text = .Item("DiagnosticReportFooterLeftMargin")
            Me.ComboBoxFooterTopMargin.Text = .Item("DiagnosticReportFooterTopMargin")
            Me.ComboBoxFooterWidth.Text = .Item("DiagnosticReportFooterWidth")
            Me.ComboBoxFooterHeight.Text = .Item("DiagnosticReportFooterHeight")
            Me.CheckBoxSpellCheck.Checked = IIf(IsDBNull(.Item("SpellCheck")), False, .Item("SpellCheck"))
            Me.CheckBoxRFDiscountBoth.Checked = IIf(IsDBNull(.Item("RFDiscountBoth")), False, .Item("RFDiscountBoth"))
            Me.CheckBoxTestResultWBCProfile3Parts.Checked = IIf(IsDBNull(.Item("TestResultWBCProfile3Parts")), False, .Item("TestResultWBCProfile3Parts"))
            Me.TextBoxReportDeliveryTimeMessage.Text = IIf(IsDBNull(.Item("ReportDeliveryTimeMessage")), "", .Item("ReportDeliveryTimeMessage"))
            Me.TextBoxRFDiscountLimitPercent.Text = IIf(IsDBNull(.Item("RFDiscountLimitPercent")), "", .Item("RFDiscountLimitPercent"))
            Me.TextBoxRFDiscountHospitalPortionPercent.Text = IIf(IsDBNull(.Item("RFDiscountHospitalPortionPercent")), "", .Item("RFDiscountHospitalPortionPercent"))
            Me.TextBoxDiagnosticReportSMS.Text = IIf(IsDBNull(.Item("DiagnosticReportSMS")), "", .Item("DiagnosticReportSMS"))
            Me.TextBoxSMSDeaultRecipient.Text = IIf(IsDBNull(.Item("SMSDefaultRecipient")), "", .Item("SMSDefaultRecipient"))
            Me.TextBoxMaxSamePhoneNo.Text = IIf(IsDBNull(.Item("MaxSamePhoneNo")), "", .Item("MaxSamePhoneNo"))
            ' The 0 fallback converts to False when assigned to Checked. It behaves the same as
            ' the False fallbacks used above.
            Me.CheckBoxAutoPrintAdmissionForm.Checked = IIf(IsDBNull(.Item("AutoPrintAdmissionForm")), 0, .Item("AutoPrintAdmissionForm"))
            Me.CheckBoxAutoShowIPDPaymentForm.Checked = IIf(IsDBNull(.Item("AutoShowIPDPaymentForm")), 0, .Item("AutoShowIPDPaymentForm"))
            Me.CheckBoxAutoPrintIPDPayment.Checked = IIf(IsDBNull(.Item("AutoPrintIPDPayment")), 0, .Item("AutoPrintIPDPayment"))
            Me.CheckBoxIsAdmissionLocationNotMandatory.Checked = IIf(IsDBNull(.Item("IsAdmissionLocationNotMandatory")), 0, .Item("IsAdmissionLocationNotMandatory"))
            Me.CheckBoxShowCareof.Checked = IIf(IsDBNull(.Item("ShowCareOf")), 0, .Item("ShowCareOf"))
            Me.CheckBoxConsultancyType.Checked = IIf(IsDBNull(.Item("IsConsultancyTypeMandatory")), 0, .Item("IsConsultancyTypeMandatory"))
            Me.CheckBoxIPDAdmitUnder.Checked = IIf(IsDBNull(.Item("IsIPDAdmitUnderMandatory")), 0, .Item("IsIPDAdmitUnderMandatory"))
            Me.CheckBoxIPDAdmitFor.Checked = IIf(IsDBNull(.Item("IsIPDAdmitForMandatory")), 0, .Item("IsIPDAdmitForMandatory"))
            Me.CheckBoxIPDReferredby.Checked = IIf(IsDBNull(.Item("IsIPDReferredByMandatory")), 0, .Item("IsIPDReferredByMandatory"))
            Me.CheckBoxIPDHealthCardMandatory.Checked = IIf(IsDBNull(.Item("IsIPDHealthCardMandatory")), 0, .Item("IsIPDHealthCardMandatory"))
            ' If no start time is stored, the picker defaults to 8:00:00 today. The diagnostic
            ' appointment start below follows the same rule.
            Me.DateTimePickerAppointmentStartTime.Value = Now.Date & " " & IIf(IsDBNull(.Item("AppointmentTimeStarts")), "8:00:00", .Item("AppointmentTimeStarts"))
            Me.ComboBoxAppointmentInterval.Text = IIf(IsDBNull(.Item("AppointmentInterval")), 0, .Item("AppointmentInterval"))


            Me.DateTimePickerDiagAppointmentStartTime.Value = Now.Date & " " & IIf(IsDBNull(.Item("AppointmentTimeStartsDiag")), "8:00:00", .Item("AppointmentTimeStartsDiag"))
            Me.ComboBoxDiagAppointmentInterval.Text = IIf(IsDBNull(.Item("AppointmentIntervalDiag")), 0, .Item("AppointmentIntervalDiag"))

            Me.ComboBoxShowInvestigation.Text = IIf(IsDBNull(.Item("PrescriptionInvestigationFrom")), "", .Item("PrescriptionInvestigationFrom"))

            ' An empty booth count falls back to "1" rather than blank.
            Me.ComboBoxNumberOfDiagnosticBooth.Text = IIf(IsDBNull(.Item("NumberOfDiagnosticBooth")), "1", .Item("NumberOfDiagnosticBooth"))
            Me.CheckBoxShowDiagnosticBoothNo.Checked = IIf(IsDBNull(.Item("ShowDiagnosticBoothNo")), 0, .Item("ShowDiagnosticBoothNo"))

            ' Card calculation is selected first as the default. The checks below replace it only
            ' when RFPaymentType is exactly "Service", "ServiceType" or "Service+Card". Any other
            ' value leaves card calculation selected.
            Me.RadioButtonRFfromCardCalculation.Checked = True

            If .Item("RFPaymentType") = "Service" Then
                Me.RadioButtonRFfromService.Checked = True
            ElseIf (.Item("RFPaymentType") = "ServiceType") Then
                Me.RadioButtonRFfromServiceType.Checked = True

            ElseIf (.Item("RFPaymentType") = "Service+Card") Then
                Me.RadioButtonRFfromServiceCard.Checked = True

            End If

        End With
        'end of Default Setting

        SqlText = "SELECT '' as [EmailFor],'' as [NetworkCredentialUserName],'' as [NetworkCredentialPassword],'' as [SMTPHost],'' as [MailFrom],'' as [MailTo],'' as [MailSubject],'' as [MailBody],'Patient Management' as [ForModule],'' as SMTPPort UNION select * from EmailCommunication Where ForModule='Patient Management'"
        ' The same adapter is reused, so its SelectCommand is replaced before each Fill.
        da.SelectCommand = New OleDb.OleDbCommand(SqlText, Conn)
        If ds.Tables("PMS_Email_Communication") Is Nothing = False Then ds.Tables("PMS_Email_Communication").Clear()
        da.Fill(ds, "PMS_Email_Communication")
        ' EmailFor is passed for both column arguments of the shared combo-population helper.
        RegisterMicrosoftVisualStudio.PopulateComboV2(Me.ComboBoxEmailFor, ds.Tables("PMS_Email_Communication"), "EmailFor", "EmailFor")


        ' COALESCE turns a null AutoUpdateCheck into 0, so a missing value shows as unchecked
        ' rather than failing the conversion to Boolean.
        Me.CheckBoxAutoUpdateERPSoftware.Checked = GetSingleData("AdminPage", "AutoUpdateCheck", "select coalesce(AutoUpdateCheck,0) as AutoUpdateCheck from AdminPage")

        ' Unlike the visibility check above, this uses ToUpper against "SUPPORT". It is still
        ' case-insensitive. Other users can see the auto-update setting but cannot change it.
        Me.CheckBoxAutoUpdateERPSoftware.Enabled = IIf(RegisterMicrosoftVisualStudio.UserName.ToUpper = "SUPPORT", True, False)
    End Sub


#End Region

End Class
