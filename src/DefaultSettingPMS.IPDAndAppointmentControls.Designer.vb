Partial Class DefaultSettingPMS
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxMailSubject As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMailBody As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonRFfromServiceCard As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRFfromServiceType As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRFfromCardCalculation As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRFfromService As System.Windows.Forms.RadioButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDiagnosticReportSMS As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSMSDeaultRecipient As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPatientBasicInfoEditFromRegistration As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMaxSamePhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxAutoPrintAdmissionForm As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutoShowIPDPaymentForm As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutoPrintIPDPayment As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIsAdmissionLocationNotMandatory As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAutoUpdateERPSoftware As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSMTPPort As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxShowCareof As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxConsultancyType As System.Windows.Forms.CheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxIPDReferredby As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIPDAdmitFor As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIPDAdmitUnder As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxIPDHealthCardMandatory As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerAppointmentStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxAppointmentInterval As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDiagAppointmentInterval As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDiagAppointmentStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBoxShowInvestigation As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNumberOfDiagnosticBooth As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxShowDiagnosticBoothNo As System.Windows.Forms.CheckBox

End Class
