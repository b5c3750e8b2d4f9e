Partial Class DefaultSettingPMS
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxBarCodeHeight As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPMSMoneyReceiptDouble As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxLISBarcode8Bit As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAutoIncludeSupportingItemPMSRegistration As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPatientCareOfEdit As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPatientRFEdit As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientPrintQuantity As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxPatientIDAsHealthCard As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPMSServicePaymentEntry As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxUploadUserPassword As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUploadUserName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUploadPortNo As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxServerName As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxFullAmountMoneyReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSampleCollectionCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPMSUserSaleDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents CheckBoxPrintInCompanyPad As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPatientAppointmentReportOn As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerPatientAppointmentReportOnTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxReportDeliveryRoom As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxPatientCareOfMandatory As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPatientReferByMandatory As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPatientPhoneMandatory As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMoneyReceiptMessage As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxTestResultAutoFormat As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTestResultWBCProfileAutoCal As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxFooterLeftMargin As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFooterHeight As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFooterWidth As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxFooterTopMargin As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSpellCheck As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRFDiscountBoth As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTestResultWBCProfile3Parts As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxReportDeliveryTimeMessage As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRFDiscountLimitPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRFDiscountHospitalPortionPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEmailFor As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNetworkCredentialUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNetworkCredentialPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSMTPHost As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMailFrom As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMailTo As System.Windows.Forms.TextBox
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBoxMailSubject = New System.Windows.Forms.TextBox()
        Me.TextBoxMailBody = New System.Windows.Forms.TextBox()
        Me.RadioButtonRFfromServiceCard = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRFfromServiceType = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRFfromCardCalculation = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRFfromService = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxDiagnosticReportSMS = New System.Windows.Forms.TextBox()
        Me.TextBoxSMSDeaultRecipient = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CheckBoxPatientBasicInfoEditFromRegistration = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxMaxSamePhoneNo = New System.Windows.Forms.TextBox()
        Me.CheckBoxAutoPrintAdmissionForm = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoShowIPDPaymentForm = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoPrintIPDPayment = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIsAdmissionLocationNotMandatory = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoUpdateERPSoftware = New System.Windows.Forms.CheckBox()
        Me.TextBoxSMTPPort = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CheckBoxShowCareof = New System.Windows.Forms.CheckBox()
        Me.CheckBoxConsultancyType = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CheckBoxIPDReferredby = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIPDAdmitFor = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIPDAdmitUnder = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIPDHealthCardMandatory = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DateTimePickerAppointmentStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ComboBoxAppointmentInterval = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBoxDiagAppointmentInterval = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.DateTimePickerDiagAppointmentStartTime = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxShowInvestigation = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBoxNumberOfDiagnosticBooth = New System.Windows.Forms.ComboBox()
        Me.CheckBoxShowDiagnosticBoothNo = New System.Windows.Forms.CheckBox()
        Me.ComboBoxBarCodeHeight = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBoxPMSMoneyReceiptDouble = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBoxLISBarcode8Bit = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBoxAutoIncludeSupportingItemPMSRegistration = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPatientCareOfEdit = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPatientRFEdit = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientPrintQuantity = New System.Windows.Forms.ComboBox()
        Me.CheckBoxPatientIDAsHealthCard = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPMSServicePaymentEntry = New System.Windows.Forms.CheckBox()
        Me.TextBoxUploadUserPassword = New System.Windows.Forms.TextBox()
        Me.TextBoxUploadUserName = New System.Windows.Forms.TextBox()
        Me.TextBoxUploadPortNo = New System.Windows.Forms.TextBox()
        Me.TextBoxServerName = New System.Windows.Forms.TextBox()
        Me.CheckBoxFullAmountMoneyReceipt = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBoxSampleCollectionCheck = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPMSUserSaleDisplay = New System.Windows.Forms.CheckBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.CheckBoxPrintInCompanyPad = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPatientAppointmentReportOn = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePickerPatientAppointmentReportOnTime = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxReportDeliveryRoom = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxPatientCareOfMandatory = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPatientReferByMandatory = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPatientPhoneMandatory = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxMoneyReceiptMessage = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxTestResultAutoFormat = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTestResultWBCProfileAutoCal = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxFooterLeftMargin = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBoxFooterHeight = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFooterWidth = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxFooterTopMargin = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CheckBoxSpellCheck = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRFDiscountBoth = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTestResultWBCProfile3Parts = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxReportDeliveryTimeMessage = New System.Windows.Forms.TextBox()
        Me.TextBoxRFDiscountLimitPercent = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxRFDiscountHospitalPortionPercent = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBoxEmailFor = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxNetworkCredentialUserName = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxNetworkCredentialPassword = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxSMTPHost = New System.Windows.Forms.TextBox()
        Me.TextBoxMailFrom = New System.Windows.Forms.TextBox()
        Me.TextBoxMailTo = New System.Windows.Forms.TextBox()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.TextBoxMailSubject.Name = "TextBoxMailSubject"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMailSubject)
        Me.TextBoxMailBody.Name = "TextBoxMailBody"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMailBody)
        Me.RadioButtonRFfromServiceCard.Name = "RadioButtonRFfromServiceCard"
        Me.RadioButtonRFfromServiceCard.Text = "RFfrom Service Card"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonRFfromServiceCard)
        Me.RadioButtonRFfromServiceType.Name = "RadioButtonRFfromServiceType"
        Me.RadioButtonRFfromServiceType.Text = "RFfrom Service Type"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonRFfromServiceType)
        Me.RadioButtonRFfromCardCalculation.Name = "RadioButtonRFfromCardCalculation"
        Me.RadioButtonRFfromCardCalculation.Text = "RFfrom Card Calculation"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonRFfromCardCalculation)
        Me.RadioButtonRFfromService.Name = "RadioButtonRFfromService"
        Me.RadioButtonRFfromService.Text = "RFfrom Service"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonRFfromService)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.TextBoxDiagnosticReportSMS.Name = "TextBoxDiagnosticReportSMS"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiagnosticReportSMS)
        Me.TextBoxSMSDeaultRecipient.Name = "TextBoxSMSDeaultRecipient"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSMSDeaultRecipient)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.CheckBoxPatientBasicInfoEditFromRegistration.Name = "CheckBoxPatientBasicInfoEditFromRegistration"
        Me.CheckBoxPatientBasicInfoEditFromRegistration.Text = "Patient Basic Info Edit From Registration"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientBasicInfoEditFromRegistration)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.TextBoxMaxSamePhoneNo.Name = "TextBoxMaxSamePhoneNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMaxSamePhoneNo)
        Me.CheckBoxAutoPrintAdmissionForm.Name = "CheckBoxAutoPrintAdmissionForm"
        Me.CheckBoxAutoPrintAdmissionForm.Text = "Auto Print Admission Form"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoPrintAdmissionForm)
        Me.CheckBoxAutoShowIPDPaymentForm.Name = "CheckBoxAutoShowIPDPaymentForm"
        Me.CheckBoxAutoShowIPDPaymentForm.Text = "Auto Show IPDPayment Form"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoShowIPDPaymentForm)
        Me.CheckBoxAutoPrintIPDPayment.Name = "CheckBoxAutoPrintIPDPayment"
        Me.CheckBoxAutoPrintIPDPayment.Text = "Auto Print IPDPayment"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoPrintIPDPayment)
        Me.CheckBoxIsAdmissionLocationNotMandatory.Name = "CheckBoxIsAdmissionLocationNotMandatory"
        Me.CheckBoxIsAdmissionLocationNotMandatory.Text = "Is Admission Location Not Mandatory"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIsAdmissionLocationNotMandatory)
        Me.CheckBoxAutoUpdateERPSoftware.Name = "CheckBoxAutoUpdateERPSoftware"
        Me.CheckBoxAutoUpdateERPSoftware.Text = "Auto Update ERPSoftware"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoUpdateERPSoftware)
        Me.TextBoxSMTPPort.Name = "TextBoxSMTPPort"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSMTPPort)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.CheckBoxShowCareof.Name = "CheckBoxShowCareof"
        Me.CheckBoxShowCareof.Text = "Show Careof"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowCareof)
        Me.CheckBoxConsultancyType.Name = "CheckBoxConsultancyType"
        Me.CheckBoxConsultancyType.Text = "Consultancy Type"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxConsultancyType)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.CheckBoxIPDReferredby.Name = "CheckBoxIPDReferredby"
        Me.CheckBoxIPDReferredby.Text = "IPDReferredby"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIPDReferredby)
        Me.CheckBoxIPDAdmitFor.Name = "CheckBoxIPDAdmitFor"
        Me.CheckBoxIPDAdmitFor.Text = "IPDAdmit For"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIPDAdmitFor)
        Me.CheckBoxIPDAdmitUnder.Name = "CheckBoxIPDAdmitUnder"
        Me.CheckBoxIPDAdmitUnder.Text = "IPDAdmit Under"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIPDAdmitUnder)
        Me.CheckBoxIPDHealthCardMandatory.Name = "CheckBoxIPDHealthCardMandatory"
        Me.CheckBoxIPDHealthCardMandatory.Text = "IPDHealth Card Mandatory"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIPDHealthCardMandatory)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.DateTimePickerAppointmentStartTime.Name = "DateTimePickerAppointmentStartTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointmentStartTime)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.ComboBoxAppointmentInterval.Name = "ComboBoxAppointmentInterval"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAppointmentInterval)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.ComboBoxDiagAppointmentInterval.Name = "ComboBoxDiagAppointmentInterval"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDiagAppointmentInterval)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.DateTimePickerDiagAppointmentStartTime.Name = "DateTimePickerDiagAppointmentStartTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerDiagAppointmentStartTime)
        Me.ComboBoxShowInvestigation.Name = "ComboBoxShowInvestigation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxShowInvestigation)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.ComboBoxNumberOfDiagnosticBooth.Name = "ComboBoxNumberOfDiagnosticBooth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNumberOfDiagnosticBooth)
        Me.CheckBoxShowDiagnosticBoothNo.Name = "CheckBoxShowDiagnosticBoothNo"
        Me.CheckBoxShowDiagnosticBoothNo.Text = "Show Diagnostic Booth No"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowDiagnosticBoothNo)
        Me.ComboBoxBarCodeHeight.Name = "ComboBoxBarCodeHeight"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBarCodeHeight)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.CheckBoxPMSMoneyReceiptDouble.Name = "CheckBoxPMSMoneyReceiptDouble"
        Me.CheckBoxPMSMoneyReceiptDouble.Text = "PMSMoney Receipt Double"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPMSMoneyReceiptDouble)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.ComboBoxLISBarcode8Bit.Name = "ComboBoxLISBarcode8Bit"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLISBarcode8Bit)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.CheckBoxAutoIncludeSupportingItemPMSRegistration.Name = "CheckBoxAutoIncludeSupportingItemPMSRegistration"
        Me.CheckBoxAutoIncludeSupportingItemPMSRegistration.Text = "Auto Include Supporting Item PMSRegistration"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoIncludeSupportingItemPMSRegistration)
        Me.CheckBoxPatientCareOfEdit.Name = "CheckBoxPatientCareOfEdit"
        Me.CheckBoxPatientCareOfEdit.Text = "Patient Care Of Edit"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientCareOfEdit)
        Me.CheckBoxPatientRFEdit.Name = "CheckBoxPatientRFEdit"
        Me.CheckBoxPatientRFEdit.Text = "Patient RFEdit"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientRFEdit)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.ComboBoxPatientPrintQuantity.Name = "ComboBoxPatientPrintQuantity"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientPrintQuantity)
        Me.CheckBoxPatientIDAsHealthCard.Name = "CheckBoxPatientIDAsHealthCard"
        Me.CheckBoxPatientIDAsHealthCard.Text = "Patient IDAs Health Card"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientIDAsHealthCard)
        Me.CheckBoxPMSServicePaymentEntry.Name = "CheckBoxPMSServicePaymentEntry"
        Me.CheckBoxPMSServicePaymentEntry.Text = "PMSService Payment Entry"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPMSServicePaymentEntry)
        Me.TextBoxUploadUserPassword.Name = "TextBoxUploadUserPassword"
        Me.LayoutPanel.Controls.Add(Me.TextBoxUploadUserPassword)
        Me.TextBoxUploadUserName.Name = "TextBoxUploadUserName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxUploadUserName)
        Me.TextBoxUploadPortNo.Name = "TextBoxUploadPortNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxUploadPortNo)
        Me.TextBoxServerName.Name = "TextBoxServerName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxServerName)
        Me.CheckBoxFullAmountMoneyReceipt.Name = "CheckBoxFullAmountMoneyReceipt"
        Me.CheckBoxFullAmountMoneyReceipt.Text = "Full Amount Money Receipt"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFullAmountMoneyReceipt)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.CheckBoxSampleCollectionCheck.Name = "CheckBoxSampleCollectionCheck"
        Me.CheckBoxSampleCollectionCheck.Text = "Sample Collection Check"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSampleCollectionCheck)
        Me.CheckBoxPMSUserSaleDisplay.Name = "CheckBoxPMSUserSaleDisplay"
        Me.CheckBoxPMSUserSaleDisplay.Text = "PMSUser Sale Display"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPMSUserSaleDisplay)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.CheckBoxPrintInCompanyPad.Name = "CheckBoxPrintInCompanyPad"
        Me.CheckBoxPrintInCompanyPad.Text = "Print In Company Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPrintInCompanyPad)
        Me.CheckBoxPatientAppointmentReportOn.Name = "CheckBoxPatientAppointmentReportOn"
        Me.CheckBoxPatientAppointmentReportOn.Text = "Patient Appointment Report On"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientAppointmentReportOn)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.DateTimePickerPatientAppointmentReportOnTime.Name = "DateTimePickerPatientAppointmentReportOnTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPatientAppointmentReportOnTime)
        Me.TextBoxReportDeliveryRoom.Name = "TextBoxReportDeliveryRoom"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReportDeliveryRoom)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.CheckBoxPatientCareOfMandatory.Name = "CheckBoxPatientCareOfMandatory"
        Me.CheckBoxPatientCareOfMandatory.Text = "Patient Care Of Mandatory"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientCareOfMandatory)
        Me.CheckBoxPatientReferByMandatory.Name = "CheckBoxPatientReferByMandatory"
        Me.CheckBoxPatientReferByMandatory.Text = "Patient Refer By Mandatory"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientReferByMandatory)
        Me.CheckBoxPatientPhoneMandatory.Name = "CheckBoxPatientPhoneMandatory"
        Me.CheckBoxPatientPhoneMandatory.Text = "Patient Phone Mandatory"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPatientPhoneMandatory)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.TextBoxMoneyReceiptMessage.Name = "TextBoxMoneyReceiptMessage"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMoneyReceiptMessage)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "2"
        Me.LayoutPanel.Controls.Add(Me.GroupBox2)
        Me.CheckBoxTestResultAutoFormat.Name = "CheckBoxTestResultAutoFormat"
        Me.CheckBoxTestResultAutoFormat.Text = "Test Result Auto Format"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestResultAutoFormat)
        Me.CheckBoxTestResultWBCProfileAutoCal.Name = "CheckBoxTestResultWBCProfileAutoCal"
        Me.CheckBoxTestResultWBCProfileAutoCal.Text = "Test Result WBCProfile Auto Cal"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestResultWBCProfileAutoCal)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "3"
        Me.LayoutPanel.Controls.Add(Me.GroupBox3)
        Me.ComboBoxFooterLeftMargin.Name = "ComboBoxFooterLeftMargin"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFooterLeftMargin)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.ComboBoxFooterHeight.Name = "ComboBoxFooterHeight"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFooterHeight)
        Me.ComboBoxFooterWidth.Name = "ComboBoxFooterWidth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFooterWidth)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.ComboBoxFooterTopMargin.Name = "ComboBoxFooterTopMargin"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFooterTopMargin)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.CheckBoxSpellCheck.Name = "CheckBoxSpellCheck"
        Me.CheckBoxSpellCheck.Text = "Spell Check"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSpellCheck)
        Me.CheckBoxRFDiscountBoth.Name = "CheckBoxRFDiscountBoth"
        Me.CheckBoxRFDiscountBoth.Text = "RFDiscount Both"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxRFDiscountBoth)
        Me.CheckBoxTestResultWBCProfile3Parts.Name = "CheckBoxTestResultWBCProfile3Parts"
        Me.CheckBoxTestResultWBCProfile3Parts.Text = "Test Result WBCProfile3 Parts"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestResultWBCProfile3Parts)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.TextBoxReportDeliveryTimeMessage.Name = "TextBoxReportDeliveryTimeMessage"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReportDeliveryTimeMessage)
        Me.TextBoxRFDiscountLimitPercent.Name = "TextBoxRFDiscountLimitPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRFDiscountLimitPercent)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.TextBoxRFDiscountHospitalPortionPercent.Name = "TextBoxRFDiscountHospitalPortionPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRFDiscountHospitalPortionPercent)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.ComboBoxEmailFor.Name = "ComboBoxEmailFor"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxEmailFor)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxNetworkCredentialUserName.Name = "TextBoxNetworkCredentialUserName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNetworkCredentialUserName)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.TextBoxNetworkCredentialPassword.Name = "TextBoxNetworkCredentialPassword"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNetworkCredentialPassword)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.TextBoxSMTPHost.Name = "TextBoxSMTPHost"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSMTPHost)
        Me.TextBoxMailFrom.Name = "TextBoxMailFrom"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMailFrom)
        Me.TextBoxMailTo.Name = "TextBoxMailTo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMailTo)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "DefaultSettingPMS"
        Me.Text = "Default Setting PMS"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
