<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PatientDeathRecord
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label26 As Label
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxPatientIDDeath As TextBox
    Friend WithEvents ButtonAddSignificantCondition As Button
    Friend WithEvents ButtonAdviceRowUp As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents ButtonAdviceRowDown As Button
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents ButtonClearForm As Button
    Friend WithEvents DataGridViewSignificantCondition As DataGridView
    Friend WithEvents ComboBoxSignificantCondition As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents ButtonRowDown As Button
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents ButtonRowUp As Button
    Friend WithEvents Label28 As Label
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents ButtonAddDeathCause As Button
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxTimeInterval As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxDeathCause As ComboBox
    Friend WithEvents ComboBoxIsAutopsyResultInCertification As ComboBox
    Friend WithEvents Label44 As Label
    Friend WithEvents CheckBoxPadPrint As CheckBox
    Friend WithEvents RichTextBoxExternalCauseDescription As RichTextBox
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DateTimePickerAdmissionTime As DateTimePicker
    Friend WithEvents Label23 As Label
    Friend WithEvents ComboBoxSex As ComboBox
    Friend WithEvents ComboBoxPatientAgeDay As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ComboBoxPatientAgeMonth As ComboBox
    Friend WithEvents ComboBoxPatientAgeYear As ComboBox
    Friend WithEvents ButtonUpdatePatientInfo As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBoxMobile As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBoxPatientId As TextBox
    Friend WithEvents TextBoxPatientAddress As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBoxPatientName As TextBox
    Friend WithEvents TextBoxTotalDue As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents DateTimePickerTrackDate As DateTimePicker
    Friend WithEvents Label8 As Label
    Friend WithEvents ButtonShow As Button
    Friend WithEvents DateTimePickerAdmissionDate As DateTimePicker
    Friend WithEvents Label29 As Label
    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents ButtonSearch As Button
    Friend WithEvents PictureBoxTrackNumberBarcode As PictureBox
    Friend WithEvents Label15 As Label
    Friend WithEvents GroupBoxSearch As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ButtonDeathForm As Button
    Friend WithEvents ButtonSave As Button
    Friend WithEvents TextBoxTrackNumber As TextBox
    Friend WithEvents RichTextBoxRemarks As RichTextBox
    Friend WithEvents DataGridViewDeathCauseAndTimeInterval As DataGridView
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents DateTimePickerPatientDeathTime As DateTimePicker
    Friend WithEvents Label12 As Label
    Friend WithEvents DateTimePickerPatientDeathDate As DateTimePicker
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBoxHospitalCode As TextBox
    Friend WithEvents TextBoxHospitalName As TextBox
    Friend WithEvents ComboBoxNIDOwner As ComboBox
    Friend WithEvents TextBoxNID As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents TextBoxFamilyPhone As TextBox
    Friend WithEvents DeathCause As DataGridViewTextBoxColumn
    Friend WithEvents TimeInterval As DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxConditionTimeInterval As ComboBox
    Friend WithEvents DateTimePickerSurgeryDate As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents ComboBoxDeathManner As ComboBox
    Friend WithEvents ComboBoxExternalCause As ComboBox
    Friend WithEvents DateTimePickerInjuryDate As DateTimePicker
    Friend WithEvents Label34 As Label
    Friend WithEvents ComboBoxIsMultiplePregnancy As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents ComboBoxIsStillborn As ComboBox
    Friend WithEvents Label35 As Label
    Friend WithEvents ComboBoxHoursServived As ComboBox
    Friend WithEvents Label36 As Label
    Friend WithEvents TextBoxBirthWeight As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents ComboBoxPregnancyWeek As ComboBox
    Friend WithEvents TextBoxMotherAge As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents RichTextBoxMotherPerinatalCondition As RichTextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents ComboBoxIsPastYearPregnant As ComboBox
    Friend WithEvents Label41 As Label
    Friend WithEvents ComboBoxPregnancyRecord As ComboBox
    Friend WithEvents ComboBoxIsDeathForPregnancy As ComboBox
    Friend WithEvents Label43 As Label
    Friend WithEvents TextBoxCertifyBy As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents TextBoxCertifyByPosition As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents TextBoxBMDCRegNo As TextBox
    Friend WithEvents RichTextBoxSurgeryReason As RichTextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents ComboBoxExternalCauseOccurancePlace As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents SignificantCondition As DataGridViewTextBoxColumn
    Friend WithEvents ConditionTimeInterval As DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxAnySurgery As ComboBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents ComboBoxAnyAutopsyRequest As ComboBox
    Friend WithEvents Label50 As Label
    Friend WithEvents TextBoxAdmissionRegNo As TextBox
    Friend WithEvents ComboBoxPatientOccupation As ComboBox
    Friend WithEvents Label51 As Label
    Friend WithEvents ComboBoxPatientReligion As ComboBox
    Friend WithEvents Label52 As Label
    Friend WithEvents ComboBoxPatientUnion As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ComboBoxPoliceStation As ComboBox
    Friend WithEvents Label53 As Label
    Friend WithEvents TextBoxPatientZipCode As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents AdmissionRegNo As DataGridViewTextBoxColumn
    Friend WithEvents PatientName As DataGridViewTextBoxColumn
    Friend WithEvents AdmissionDate As DataGridViewTextBoxColumn
    Friend WithEvents DeathDate As DataGridViewTextBoxColumn
    Friend WithEvents PatientID As DataGridViewTextBoxColumn
    Friend WithEvents PatientSex As DataGridViewTextBoxColumn
    Friend WithEvents PatientAddressLine1 As DataGridViewTextBoxColumn
    Friend WithEvents FamilyPhone As DataGridViewTextBoxColumn
    Friend WithEvents Remarks As DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As DataGridViewTextBoxColumn
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBoxPatientMother As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxPatientFather As TextBox
    Friend WithEvents ButtonDeathCertificate As Button
    Friend WithEvents ComboBoxDistrict As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents TextBoxCabin As TextBox
    Friend WithEvents TextBoxBed As TextBox
    Friend WithEvents TextBoxWard As TextBox
    Friend WithEvents LabelCabin As Label
    Friend WithEvents LabelBed As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents ComboBoxUnit As ComboBox
    Friend WithEvents DateTimePickerBirthDate As DateTimePicker
    Friend WithEvents Label56 As Label
    Friend WithEvents ButtonDeathRecord As Button
    Friend WithEvents Label57 As Label
    Friend WithEvents ComboBoxDepartment As ComboBox
    Friend WithEvents ButtonPatientID As Button
    Friend WithEvents ButtonDelete As Button

    Private col As Integer
    Dim trackDate As Date
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxPatientIDDeath = New System.Windows.Forms.TextBox()
        Me.ButtonAddSignificantCondition = New System.Windows.Forms.Button()
        Me.ButtonAdviceRowUp = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ButtonAdviceRowDown = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.DataGridViewSignificantCondition = New System.Windows.Forms.DataGridView()
        Me.ComboBoxSignificantCondition = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonRowDown = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.ButtonRowUp = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonAddDeathCause = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxTimeInterval = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxDeathCause = New System.Windows.Forms.ComboBox()
        Me.ComboBoxIsAutopsyResultInCertification = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.RichTextBoxExternalCauseDescription = New System.Windows.Forms.RichTextBox()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerAdmissionTime = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.ButtonUpdatePatientInfo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDue = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DateTimePickerTrackDate = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DateTimePickerAdmissionDate = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonDeathForm = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.RichTextBoxRemarks = New System.Windows.Forms.RichTextBox()
        Me.DataGridViewDeathCauseAndTimeInterval = New System.Windows.Forms.DataGridView()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DateTimePickerPatientDeathTime = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DateTimePickerPatientDeathDate = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxHospitalCode = New System.Windows.Forms.TextBox()
        Me.TextBoxHospitalName = New System.Windows.Forms.TextBox()
        Me.ComboBoxNIDOwner = New System.Windows.Forms.ComboBox()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxFamilyPhone = New System.Windows.Forms.TextBox()
        Me.DeathCause = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeInterval = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxConditionTimeInterval = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerSurgeryDate = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBoxDeathManner = New System.Windows.Forms.ComboBox()
        Me.ComboBoxExternalCause = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerInjuryDate = New System.Windows.Forms.DateTimePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBoxIsMultiplePregnancy = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBoxIsStillborn = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ComboBoxHoursServived = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBoxBirthWeight = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBoxPregnancyWeek = New System.Windows.Forms.ComboBox()
        Me.TextBoxMotherAge = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.RichTextBoxMotherPerinatalCondition = New System.Windows.Forms.RichTextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBoxIsPastYearPregnant = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBoxPregnancyRecord = New System.Windows.Forms.ComboBox()
        Me.ComboBoxIsDeathForPregnancy = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBoxCertifyBy = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBoxCertifyByPosition = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBoxBMDCRegNo = New System.Windows.Forms.TextBox()
        Me.RichTextBoxSurgeryReason = New System.Windows.Forms.RichTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBoxExternalCauseOccurancePlace = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SignificantCondition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConditionTimeInterval = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxAnySurgery = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ComboBoxAnyAutopsyRequest = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBoxAdmissionRegNo = New System.Windows.Forms.TextBox()
        Me.ComboBoxPatientOccupation = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientReligion = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientUnion = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxPoliceStation = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBoxPatientZipCode = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.AdmissionRegNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdmissionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeathDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientSex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientAddressLine1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamilyPhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxPatientMother = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxPatientFather = New System.Windows.Forms.TextBox()
        Me.ButtonDeathCertificate = New System.Windows.Forms.Button()
        Me.ComboBoxDistrict = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxCabin = New System.Windows.Forms.TextBox()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.LabelCabin = New System.Windows.Forms.Label()
        Me.LabelBed = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ComboBoxUnit = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ButtonDeathRecord = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.ButtonPatientID = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.TextBoxPatientIDDeath.Name = "TextBoxPatientIDDeath"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientIDDeath)
        Me.ButtonAddSignificantCondition.Name = "ButtonAddSignificantCondition"
        Me.ButtonAddSignificantCondition.Text = "Add Significant Condition"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddSignificantCondition)
        Me.ButtonAdviceRowUp.Name = "ButtonAdviceRowUp"
        Me.ButtonAdviceRowUp.Text = "Advice Row Up"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdviceRowUp)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.ButtonAdviceRowDown.Name = "ButtonAdviceRowDown"
        Me.ButtonAdviceRowDown.Text = "Advice Row Down"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdviceRowDown)
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Text = "Clear Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearForm)
        Me.DataGridViewSignificantCondition.Name = "DataGridViewSignificantCondition"
        Me.DataGridViewSignificantCondition.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewSignificantCondition)
        Me.ComboBoxSignificantCondition.Name = "ComboBoxSignificantCondition"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSignificantCondition)
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.ButtonRowDown.Name = "ButtonRowDown"
        Me.ButtonRowDown.Text = "Row Down"
        Me.LayoutPanel.Controls.Add(Me.ButtonRowDown)
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"
        Me.ButtonRowUp.Name = "ButtonRowUp"
        Me.ButtonRowUp.Text = "Row Up"
        Me.LayoutPanel.Controls.Add(Me.ButtonRowUp)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.ButtonAddDeathCause.Name = "ButtonAddDeathCause"
        Me.ButtonAddDeathCause.Text = "Add Death Cause"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddDeathCause)
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Grid View Text Box Column9"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Grid View Text Box Column10"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Column8"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.ComboBoxTimeInterval.Name = "ComboBoxTimeInterval"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTimeInterval)
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.ComboBoxDeathCause.Name = "ComboBoxDeathCause"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDeathCause)
        Me.ComboBoxIsAutopsyResultInCertification.Name = "ComboBoxIsAutopsyResultInCertification"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxIsAutopsyResultInCertification)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label44)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPadPrint)
        Me.RichTextBoxExternalCauseDescription.Name = "RichTextBoxExternalCauseDescription"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxExternalCauseDescription)
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DateTimePickerAdmissionTime.Name = "DateTimePickerAdmissionTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAdmissionTime)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMobile)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxPatientId.Name = "TextBoxPatientId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientId)
        Me.TextBoxPatientAddress.Name = "TextBoxPatientAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientAddress)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientName)
        Me.TextBoxTotalDue.Name = "TextBoxTotalDue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDue)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.DateTimePickerTrackDate.Name = "DateTimePickerTrackDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTrackDate)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Text = "Show"
        Me.LayoutPanel.Controls.Add(Me.ButtonShow)
        Me.DateTimePickerAdmissionDate.Name = "DateTimePickerAdmissionDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAdmissionDate)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.DTPTo.Name = "DTPTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTo)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.ButtonDeathForm.Name = "ButtonDeathForm"
        Me.ButtonDeathForm.Text = "Death Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonDeathForm)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.RichTextBoxRemarks.Name = "RichTextBoxRemarks"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxRemarks)
        Me.DataGridViewDeathCauseAndTimeInterval.Name = "DataGridViewDeathCauseAndTimeInterval"
        Me.DataGridViewDeathCauseAndTimeInterval.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewDeathCauseAndTimeInterval)
        Me.DTPFrom.Name = "DTPFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPFrom)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.DateTimePickerPatientDeathTime.Name = "DateTimePickerPatientDeathTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPatientDeathTime)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.DateTimePickerPatientDeathDate.Name = "DateTimePickerPatientDeathDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPatientDeathDate)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.TextBoxHospitalCode.Name = "TextBoxHospitalCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHospitalCode)
        Me.TextBoxHospitalName.Name = "TextBoxHospitalName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHospitalName)
        Me.ComboBoxNIDOwner.Name = "ComboBoxNIDOwner"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNIDOwner)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNID)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.TextBoxFamilyPhone.Name = "TextBoxFamilyPhone"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFamilyPhone)
        Me.DeathCause.Name = "DeathCause"
        Me.DeathCause.HeaderText = "Death Cause"
        Me.DataGridViewDeathCauseAndTimeInterval.Columns.Add(Me.DeathCause)
        Me.TimeInterval.Name = "TimeInterval"
        Me.TimeInterval.HeaderText = "Time Interval"
        Me.DataGridViewDeathCauseAndTimeInterval.Columns.Add(Me.TimeInterval)
        Me.ComboBoxConditionTimeInterval.Name = "ComboBoxConditionTimeInterval"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxConditionTimeInterval)
        Me.DateTimePickerSurgeryDate.Name = "DateTimePickerSurgeryDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerSurgeryDate)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.ComboBoxDeathManner.Name = "ComboBoxDeathManner"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDeathManner)
        Me.ComboBoxExternalCause.Name = "ComboBoxExternalCause"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxExternalCause)
        Me.DateTimePickerInjuryDate.Name = "DateTimePickerInjuryDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerInjuryDate)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.ComboBoxIsMultiplePregnancy.Name = "ComboBoxIsMultiplePregnancy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxIsMultiplePregnancy)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.ComboBoxIsStillborn.Name = "ComboBoxIsStillborn"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxIsStillborn)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.ComboBoxHoursServived.Name = "ComboBoxHoursServived"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxHoursServived)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.TextBoxBirthWeight.Name = "TextBoxBirthWeight"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBirthWeight)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.ComboBoxPregnancyWeek.Name = "ComboBoxPregnancyWeek"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPregnancyWeek)
        Me.TextBoxMotherAge.Name = "TextBoxMotherAge"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMotherAge)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.RichTextBoxMotherPerinatalCondition.Name = "RichTextBoxMotherPerinatalCondition"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxMotherPerinatalCondition)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.ComboBoxIsPastYearPregnant.Name = "ComboBoxIsPastYearPregnant"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxIsPastYearPregnant)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.ComboBoxPregnancyRecord.Name = "ComboBoxPregnancyRecord"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPregnancyRecord)
        Me.ComboBoxIsDeathForPregnancy.Name = "ComboBoxIsDeathForPregnancy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxIsDeathForPregnancy)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label43)
        Me.TextBoxCertifyBy.Name = "TextBoxCertifyBy"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCertifyBy)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.TextBoxCertifyByPosition.Name = "TextBoxCertifyByPosition"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCertifyByPosition)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label46)
        Me.TextBoxBMDCRegNo.Name = "TextBoxBMDCRegNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBMDCRegNo)
        Me.RichTextBoxSurgeryReason.Name = "RichTextBoxSurgeryReason"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxSurgeryReason)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.ComboBoxExternalCauseOccurancePlace.Name = "ComboBoxExternalCauseOccurancePlace"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxExternalCauseOccurancePlace)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "2"
        Me.LayoutPanel.Controls.Add(Me.GroupBox2)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "3"
        Me.LayoutPanel.Controls.Add(Me.GroupBox3)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label42)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.SignificantCondition.Name = "SignificantCondition"
        Me.SignificantCondition.HeaderText = "Significant Condition"
        Me.DataGridViewSignificantCondition.Columns.Add(Me.SignificantCondition)
        Me.ConditionTimeInterval.Name = "ConditionTimeInterval"
        Me.ConditionTimeInterval.HeaderText = "Condition Time Interval"
        Me.DataGridViewSignificantCondition.Columns.Add(Me.ConditionTimeInterval)
        Me.ComboBoxAnySurgery.Name = "ComboBoxAnySurgery"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAnySurgery)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label47)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label48)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label49)
        Me.ComboBoxAnyAutopsyRequest.Name = "ComboBoxAnyAutopsyRequest"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAnyAutopsyRequest)
        Me.Label50.Name = "Label50"
        Me.Label50.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label50)
        Me.TextBoxAdmissionRegNo.Name = "TextBoxAdmissionRegNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAdmissionRegNo)
        Me.ComboBoxPatientOccupation.Name = "ComboBoxPatientOccupation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientOccupation)
        Me.Label51.Name = "Label51"
        Me.Label51.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label51)
        Me.ComboBoxPatientReligion.Name = "ComboBoxPatientReligion"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientReligion)
        Me.Label52.Name = "Label52"
        Me.Label52.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label52)
        Me.ComboBoxPatientUnion.Name = "ComboBoxPatientUnion"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientUnion)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPoliceStation)
        Me.Label53.Name = "Label53"
        Me.Label53.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label53)
        Me.TextBoxPatientZipCode.Name = "TextBoxPatientZipCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientZipCode)
        Me.Label54.Name = "Label54"
        Me.Label54.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label54)
        Me.AdmissionRegNo.Name = "AdmissionRegNo"
        Me.AdmissionRegNo.HeaderText = "Admission Reg No"
        Me.DataGridView1.Columns.Add(Me.AdmissionRegNo)
        Me.PatientName.Name = "PatientName"
        Me.PatientName.HeaderText = "Patient Name"
        Me.DataGridView1.Columns.Add(Me.PatientName)
        Me.AdmissionDate.Name = "AdmissionDate"
        Me.AdmissionDate.HeaderText = "Admission Date"
        Me.DataGridView1.Columns.Add(Me.AdmissionDate)
        Me.DeathDate.Name = "DeathDate"
        Me.DeathDate.HeaderText = "Death Date"
        Me.DataGridView1.Columns.Add(Me.DeathDate)
        Me.PatientID.Name = "PatientID"
        Me.PatientID.HeaderText = "Patient ID"
        Me.DataGridView1.Columns.Add(Me.PatientID)
        Me.PatientSex.Name = "PatientSex"
        Me.PatientSex.HeaderText = "Patient Sex"
        Me.DataGridView1.Columns.Add(Me.PatientSex)
        Me.PatientAddressLine1.Name = "PatientAddressLine1"
        Me.PatientAddressLine1.HeaderText = "Patient Address Line1"
        Me.DataGridView1.Columns.Add(Me.PatientAddressLine1)
        Me.FamilyPhone.Name = "FamilyPhone"
        Me.FamilyPhone.HeaderText = "Family Phone"
        Me.DataGridView1.Columns.Add(Me.FamilyPhone)
        Me.Remarks.Name = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.DataGridView1.Columns.Add(Me.Remarks)
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.HeaderText = "Entry By"
        Me.DataGridView1.Columns.Add(Me.EntryBy)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxPatientMother.Name = "TextBoxPatientMother"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientMother)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.TextBoxPatientFather.Name = "TextBoxPatientFather"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientFather)
        Me.ButtonDeathCertificate.Name = "ButtonDeathCertificate"
        Me.ButtonDeathCertificate.Text = "Death Certificate"
        Me.LayoutPanel.Controls.Add(Me.ButtonDeathCertificate)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDistrict)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.TextBoxCabin.Name = "TextBoxCabin"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCabin)
        Me.TextBoxBed.Name = "TextBoxBed"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBed)
        Me.TextBoxWard.Name = "TextBoxWard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWard)
        Me.LabelCabin.Name = "LabelCabin"
        Me.LabelCabin.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCabin)
        Me.LabelBed.Name = "LabelBed"
        Me.LabelBed.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelBed)
        Me.Label55.Name = "Label55"
        Me.Label55.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label55)
        Me.ComboBoxUnit.Name = "ComboBoxUnit"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxUnit)
        Me.DateTimePickerBirthDate.Name = "DateTimePickerBirthDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerBirthDate)
        Me.Label56.Name = "Label56"
        Me.Label56.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label56)
        Me.ButtonDeathRecord.Name = "ButtonDeathRecord"
        Me.ButtonDeathRecord.Text = "Death Record"
        Me.LayoutPanel.Controls.Add(Me.ButtonDeathRecord)
        Me.Label57.Name = "Label57"
        Me.Label57.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label57)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartment)
        Me.ButtonPatientID.Name = "ButtonPatientID"
        Me.ButtonPatientID.Text = "Patient ID"
        Me.LayoutPanel.Controls.Add(Me.ButtonPatientID)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Text = "Delete"
        Me.LayoutPanel.Controls.Add(Me.ButtonDelete)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PatientDeathRecord"
        Me.Text = "Patient Death Record"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
