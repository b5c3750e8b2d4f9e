Partial Class PatientThyroidRecord
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxRAIUptake As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxThyroidScan As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUSGofNeck As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxComorbidity As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxThyroidectomy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHemiThyroidectomy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDiagnosis As System.Windows.Forms.TextBox
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMenustrualHistory_LMP As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMenustrualHistory_Para As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMenustrualHistory_ALC As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVitaminD As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAntiTgAb As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSerumTSH As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSerumCalciumLevel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSerumParathormone As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSerumThyroglobulin As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxIsBreastFeeding As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxPatientWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateTimePickerPostoperativeInvestigationDayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxPatientAgeMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ButtonPatientID As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientUnion As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSex As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonUpdatePatientInfo As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxRAIUptake = New System.Windows.Forms.TextBox()
        Me.TextBoxThyroidScan = New System.Windows.Forms.TextBox()
        Me.TextBoxUSGofNeck = New System.Windows.Forms.TextBox()
        Me.TextBoxComorbidity = New System.Windows.Forms.TextBox()
        Me.TextBoxThyroidectomy = New System.Windows.Forms.TextBox()
        Me.TextBoxHemiThyroidectomy = New System.Windows.Forms.TextBox()
        Me.TextBoxDiagnosis = New System.Windows.Forms.TextBox()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBoxMenustrualHistory_LMP = New System.Windows.Forms.TextBox()
        Me.TextBoxMenustrualHistory_Para = New System.Windows.Forms.TextBox()
        Me.TextBoxMenustrualHistory_ALC = New System.Windows.Forms.TextBox()
        Me.TextBoxVitaminD = New System.Windows.Forms.TextBox()
        Me.TextBoxAntiTgAb = New System.Windows.Forms.TextBox()
        Me.TextBoxSerumTSH = New System.Windows.Forms.TextBox()
        Me.TextBoxSerumCalciumLevel = New System.Windows.Forms.TextBox()
        Me.TextBoxSerumParathormone = New System.Windows.Forms.TextBox()
        Me.TextBoxSerumThyroglobulin = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBoxIsBreastFeeding = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxPatientWeight = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerPostoperativeInvestigationDayDate = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New CalendarColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ButtonPatientID = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientUnion = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.ButtonUpdatePatientInfo = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxDistrict = New System.Windows.Forms.ComboBox()
        Me.TextBoxPatientZipCode = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.ComboBoxPoliceStation = New System.Windows.Forms.ComboBox()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDue = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DateTimePickerHemiThyroidectomyDate = New System.Windows.Forms.DateTimePicker()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DateTimePickerPatientRecordDate = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonThyroidReport = New System.Windows.Forms.Button()
        Me.TextBoxPatientStage = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxPostoperativeInvestigationDay = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerThyroidectomyDate = New System.Windows.Forms.DateTimePicker()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.RecordDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientSex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientAddressLine1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Phone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboboxSerumTSHNormalRange = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSerumCalciumLevelNormalRange = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSerumParathormoneNormalRange = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSerumThyroglobulinNormalRange = New System.Windows.Forms.ComboBox()
        Me.ComboBoxAntiTgAbNormalRange = New System.Windows.Forms.ComboBox()
        Me.ComboBoxVitaminDNormalRange = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerCBCDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxCBC = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxSerumCreatinine = New System.Windows.Forms.TextBox()
        Me.TextBoxSerumCalcium = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxChestXRay = New System.Windows.Forms.TextBox()
        Me.TextBoxThyroidHormoneLevel = New System.Windows.Forms.TextBox()
        Me.TextBoxUSG = New System.Windows.Forms.TextBox()
        Me.DateTimePickerThyroidHormoneLevelDate = New System.Windows.Forms.DateTimePicker()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.DateTimePickerChestXRayDate = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DateTimePickerUSGDate = New DateTimePicker()
        Me.DateTimePickerCTScanDate = New DateTimePicker()
        Me.TextBoxOtherInvestigationResultAndDate = New TextBox()
        Me.TextBoxMRI = New TextBox()
        Me.TextBoxCTScan = New TextBox()
        Me.DateTimePickerMRIDate = New DateTimePicker()
        Me.Label41 = New Label()
        Me.Label42 = New Label()
        Me.Label43 = New Label()
        Me.TextBoxDrugHistory = New TextBox()
        Me.Label45 = New Label()
        Me.DateTimePickerAblationTherapyDate = New DateTimePicker()
        Me.Label46 = New Label()
        Me.TextBoxChiefComplaint = New TextBox()
        Me.Label47 = New Label()
        Me.GroupBox2 = New GroupBox()
        Me.LabelClearPrescription = New Label()
        Me.ButtonRemovePrescribedDuration = New Button()
        Me.ButtonPrescribedDuration = New Button()
        Me.ButtonRemovePrescribedGuidance = New Button()
        Me.ButtonPrescribedGuidance = New Button()
        Me.ButtonRemovePrescribedRoute = New Button()
        Me.ButtonPrescribedRoute = New Button()
        Me.ButtonRemovePrescribedDoses = New Button()
        Me.ButtonPrescribedDoses = New Button()
        Me.ComboBoxMedicineName = New ComboBox()
        Me.ComboBoxPrescribedDuration = New ComboBox()
        Me.ComboBoxMedicine = New ComboBox()
        Me.ComboBoxPrescribedDoses = New ComboBox()
        Me.ComboBoxPrescribedGuidance = New ComboBox()
        Me.ButtonAddMedicine = New Button()
        Me.ComboBoxMedicineType = New ComboBox()
        Me.ComboBoxPrescribedRoute = New ComboBox()
        Me.DataGridViewDoctorPrescription = New DataGridView()
        Me.dgvColRemove = New DataGridViewButtonColumn()
        Me.dgvColSave = New DataGridViewButtonColumn()
        Me.MedicineType = New DataGridViewTextBoxColumn()
        Me.MedicineName = New DataGridViewTextBoxColumn()
        Me.MedicineDose = New DataGridViewTextBoxColumn()
        Me.MedicineRoute = New DataGridViewTextBoxColumn()
        Me.MedicineGuidance = New DataGridViewTextBoxColumn()
        Me.MedicineDuration = New DataGridViewTextBoxColumn()
        Me.GenericName = New DataGridViewTextBoxColumn()
        Me.Label49 = New Label()
        Me.DateTimePickerDateofBirth = New DateTimePicker()
        Me.ButtonRowUp = New Button()
        Me.ButtonRowDown = New Button()
        Me.TextBoxAdvice = New TextBox()
        Me.Label48 = New Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Grid View Text Box Column10"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.TextBoxRAIUptake.Name = "TextBoxRAIUptake"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRAIUptake)
        Me.TextBoxThyroidScan.Name = "TextBoxThyroidScan"
        Me.LayoutPanel.Controls.Add(Me.TextBoxThyroidScan)
        Me.TextBoxUSGofNeck.Name = "TextBoxUSGofNeck"
        Me.LayoutPanel.Controls.Add(Me.TextBoxUSGofNeck)
        Me.TextBoxComorbidity.Name = "TextBoxComorbidity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxComorbidity)
        Me.TextBoxThyroidectomy.Name = "TextBoxThyroidectomy"
        Me.LayoutPanel.Controls.Add(Me.TextBoxThyroidectomy)
        Me.TextBoxHemiThyroidectomy.Name = "TextBoxHemiThyroidectomy"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHemiThyroidectomy)
        Me.TextBoxDiagnosis.Name = "TextBoxDiagnosis"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiagnosis)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Text = "Update"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdate)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.TextBoxMenustrualHistory_LMP.Name = "TextBoxMenustrualHistory_LMP"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMenustrualHistory_LMP)
        Me.TextBoxMenustrualHistory_Para.Name = "TextBoxMenustrualHistory_Para"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMenustrualHistory_Para)
        Me.TextBoxMenustrualHistory_ALC.Name = "TextBoxMenustrualHistory_ALC"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMenustrualHistory_ALC)
        Me.TextBoxVitaminD.Name = "TextBoxVitaminD"
        Me.LayoutPanel.Controls.Add(Me.TextBoxVitaminD)
        Me.TextBoxAntiTgAb.Name = "TextBoxAntiTgAb"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAntiTgAb)
        Me.TextBoxSerumTSH.Name = "TextBoxSerumTSH"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSerumTSH)
        Me.TextBoxSerumCalciumLevel.Name = "TextBoxSerumCalciumLevel"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSerumCalciumLevel)
        Me.TextBoxSerumParathormone.Name = "TextBoxSerumParathormone"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSerumParathormone)
        Me.TextBoxSerumThyroglobulin.Name = "TextBoxSerumThyroglobulin"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSerumThyroglobulin)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.CheckBoxIsBreastFeeding.Name = "CheckBoxIsBreastFeeding"
        Me.CheckBoxIsBreastFeeding.Text = "Is Breast Feeding"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIsBreastFeeding)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Column8"
        Me.TextBoxPatientWeight.Name = "TextBoxPatientWeight"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientWeight)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.DateTimePickerPostoperativeInvestigationDayDate.Name = "DateTimePickerPostoperativeInvestigationDayDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPostoperativeInvestigationDayDate)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"
        Me.DataGridView1.Columns.Add(Me.CalendarColumn1)
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Grid View Text Box Column9"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.ButtonPatientID.Name = "ButtonPatientID"
        Me.ButtonPatientID.Text = "Patient ID"
        Me.LayoutPanel.Controls.Add(Me.ButtonPatientID)
        Me.Label53.Name = "Label53"
        Me.Label53.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label53)
        Me.ComboBoxPatientUnion.Name = "ComboBoxPatientUnion"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientUnion)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDistrict)
        Me.TextBoxPatientZipCode.Name = "TextBoxPatientZipCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientZipCode)
        Me.Label54.Name = "Label54"
        Me.Label54.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label54)
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPoliceStation)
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
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label44)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNID)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.DateTimePickerHemiThyroidectomyDate.Name = "DateTimePickerHemiThyroidectomyDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerHemiThyroidectomyDate)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.DTPFrom.Name = "DTPFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPFrom)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.DateTimePickerPatientRecordDate.Name = "DateTimePickerPatientRecordDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPatientRecordDate)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.ButtonThyroidReport.Name = "ButtonThyroidReport"
        Me.ButtonThyroidReport.Text = "Thyroid Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonThyroidReport)
        Me.TextBoxPatientStage.Name = "TextBoxPatientStage"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientStage)
        Me.Label50.Name = "Label50"
        Me.Label50.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label50)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.TextBoxPostoperativeInvestigationDay.Name = "TextBoxPostoperativeInvestigationDay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPostoperativeInvestigationDay)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.DateTimePickerThyroidectomyDate.Name = "DateTimePickerThyroidectomyDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerThyroidectomyDate)
        Me.DTPTo.Name = "DTPTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTo)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Text = "Clear Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearForm)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPadPrint)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Text = "Show"
        Me.LayoutPanel.Controls.Add(Me.ButtonShow)
        Me.RecordDate.Name = "RecordDate"
        Me.RecordDate.HeaderText = "Record Date"
        Me.DataGridView1.Columns.Add(Me.RecordDate)
        Me.PatientID.Name = "PatientID"
        Me.PatientID.HeaderText = "Patient ID"
        Me.DataGridView1.Columns.Add(Me.PatientID)
        Me.PatientName.Name = "PatientName"
        Me.PatientName.HeaderText = "Patient Name"
        Me.DataGridView1.Columns.Add(Me.PatientName)
        Me.PatientSex.Name = "PatientSex"
        Me.PatientSex.HeaderText = "Patient Sex"
        Me.DataGridView1.Columns.Add(Me.PatientSex)
        Me.PatientAddressLine1.Name = "PatientAddressLine1"
        Me.PatientAddressLine1.HeaderText = "Patient Address Line1"
        Me.DataGridView1.Columns.Add(Me.PatientAddressLine1)
        Me.Phone.Name = "Phone"
        Me.Phone.HeaderText = "Phone"
        Me.DataGridView1.Columns.Add(Me.Phone)
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.HeaderText = "Entry By"
        Me.DataGridView1.Columns.Add(Me.EntryBy)
        Me.ComboboxSerumTSHNormalRange.Name = "ComboboxSerumTSHNormalRange"
        Me.LayoutPanel.Controls.Add(Me.ComboboxSerumTSHNormalRange)
        Me.ComboBoxSerumCalciumLevelNormalRange.Name = "ComboBoxSerumCalciumLevelNormalRange"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSerumCalciumLevelNormalRange)
        Me.ComboBoxSerumParathormoneNormalRange.Name = "ComboBoxSerumParathormoneNormalRange"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSerumParathormoneNormalRange)
        Me.ComboBoxSerumThyroglobulinNormalRange.Name = "ComboBoxSerumThyroglobulinNormalRange"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSerumThyroglobulinNormalRange)
        Me.ComboBoxAntiTgAbNormalRange.Name = "ComboBoxAntiTgAbNormalRange"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAntiTgAbNormalRange)
        Me.ComboBoxVitaminDNormalRange.Name = "ComboBoxVitaminDNormalRange"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxVitaminDNormalRange)
        Me.DateTimePickerCBCDate.Name = "DateTimePickerCBCDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerCBCDate)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.TextBoxCBC.Name = "TextBoxCBC"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCBC)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.TextBoxSerumCreatinine.Name = "TextBoxSerumCreatinine"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSerumCreatinine)
        Me.TextBoxSerumCalcium.Name = "TextBoxSerumCalcium"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSerumCalcium)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.TextBoxChestXRay.Name = "TextBoxChestXRay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxChestXRay)
        Me.TextBoxThyroidHormoneLevel.Name = "TextBoxThyroidHormoneLevel"
        Me.LayoutPanel.Controls.Add(Me.TextBoxThyroidHormoneLevel)
        Me.TextBoxUSG.Name = "TextBoxUSG"
        Me.LayoutPanel.Controls.Add(Me.TextBoxUSG)
        Me.DateTimePickerThyroidHormoneLevelDate.Name = "DateTimePickerThyroidHormoneLevelDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerThyroidHormoneLevelDate)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.DateTimePickerChestXRayDate.Name = "DateTimePickerChestXRayDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerChestXRayDate)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.DateTimePickerUSGDate.Name = "DateTimePickerUSGDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerUSGDate)
        Me.DateTimePickerCTScanDate.Name = "DateTimePickerCTScanDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerCTScanDate)
        Me.TextBoxOtherInvestigationResultAndDate.Name = "TextBoxOtherInvestigationResultAndDate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherInvestigationResultAndDate)
        Me.TextBoxMRI.Name = "TextBoxMRI"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMRI)
        Me.TextBoxCTScan.Name = "TextBoxCTScan"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCTScan)
        Me.DateTimePickerMRIDate.Name = "DateTimePickerMRIDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerMRIDate)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label42)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label43)
        Me.TextBoxDrugHistory.Name = "TextBoxDrugHistory"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDrugHistory)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.DateTimePickerAblationTherapyDate.Name = "DateTimePickerAblationTherapyDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAblationTherapyDate)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label46)
        Me.TextBoxChiefComplaint.Name = "TextBoxChiefComplaint"
        Me.LayoutPanel.Controls.Add(Me.TextBoxChiefComplaint)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label47)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "2"
        Me.LayoutPanel.Controls.Add(Me.GroupBox2)
        Me.LabelClearPrescription.Name = "LabelClearPrescription"
        Me.LabelClearPrescription.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelClearPrescription)
        Me.ButtonRemovePrescribedDuration.Name = "ButtonRemovePrescribedDuration"
        Me.ButtonRemovePrescribedDuration.Text = "Remove Prescribed Duration"
        Me.LayoutPanel.Controls.Add(Me.ButtonRemovePrescribedDuration)
        Me.ButtonPrescribedDuration.Name = "ButtonPrescribedDuration"
        Me.ButtonPrescribedDuration.Text = "Prescribed Duration"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrescribedDuration)
        Me.ButtonRemovePrescribedGuidance.Name = "ButtonRemovePrescribedGuidance"
        Me.ButtonRemovePrescribedGuidance.Text = "Remove Prescribed Guidance"
        Me.LayoutPanel.Controls.Add(Me.ButtonRemovePrescribedGuidance)
        Me.ButtonPrescribedGuidance.Name = "ButtonPrescribedGuidance"
        Me.ButtonPrescribedGuidance.Text = "Prescribed Guidance"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrescribedGuidance)
        Me.ButtonRemovePrescribedRoute.Name = "ButtonRemovePrescribedRoute"
        Me.ButtonRemovePrescribedRoute.Text = "Remove Prescribed Route"
        Me.LayoutPanel.Controls.Add(Me.ButtonRemovePrescribedRoute)
        Me.ButtonPrescribedRoute.Name = "ButtonPrescribedRoute"
        Me.ButtonPrescribedRoute.Text = "Prescribed Route"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrescribedRoute)
        Me.ButtonRemovePrescribedDoses.Name = "ButtonRemovePrescribedDoses"
        Me.ButtonRemovePrescribedDoses.Text = "Remove Prescribed Doses"
        Me.LayoutPanel.Controls.Add(Me.ButtonRemovePrescribedDoses)
        Me.ButtonPrescribedDoses.Name = "ButtonPrescribedDoses"
        Me.ButtonPrescribedDoses.Text = "Prescribed Doses"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrescribedDoses)
        Me.ComboBoxMedicineName.Name = "ComboBoxMedicineName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMedicineName)
        Me.ComboBoxPrescribedDuration.Name = "ComboBoxPrescribedDuration"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPrescribedDuration)
        Me.ComboBoxMedicine.Name = "ComboBoxMedicine"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMedicine)
        Me.ComboBoxPrescribedDoses.Name = "ComboBoxPrescribedDoses"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPrescribedDoses)
        Me.ComboBoxPrescribedGuidance.Name = "ComboBoxPrescribedGuidance"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPrescribedGuidance)
        Me.ButtonAddMedicine.Name = "ButtonAddMedicine"
        Me.ButtonAddMedicine.Text = "Add Medicine"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddMedicine)
        Me.ComboBoxMedicineType.Name = "ComboBoxMedicineType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMedicineType)
        Me.ComboBoxPrescribedRoute.Name = "ComboBoxPrescribedRoute"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPrescribedRoute)
        Me.DataGridViewDoctorPrescription.Name = "DataGridViewDoctorPrescription"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewDoctorPrescription)
        Me.dgvColRemove.Name = "dgvColRemove"
        Me.dgvColRemove.HeaderText = "dgv Col Remove"
        Me.DataGridViewDoctorPrescription.Columns.Add(Me.dgvColRemove)
        Me.dgvColSave.Name = "dgvColSave"
        Me.dgvColSave.HeaderText = "dgv Col Save"
        Me.DataGridViewDoctorPrescription.Columns.Add(Me.dgvColSave)
        Me.MedicineType.Name = "MedicineType"
        Me.MedicineType.HeaderText = "Medicine Type"
        Me.DataGridViewDoctorPrescription.Columns.Add(Me.MedicineType)
        Me.MedicineName.Name = "MedicineName"
        Me.MedicineName.HeaderText = "Medicine Name"
        Me.DataGridViewDoctorPrescription.Columns.Add(Me.MedicineName)
        Me.MedicineDose.Name = "MedicineDose"
        Me.MedicineDose.HeaderText = "Medicine Dose"
        Me.DataGridViewDoctorPrescription.Columns.Add(Me.MedicineDose)
        Me.MedicineRoute.Name = "MedicineRoute"
        Me.MedicineRoute.HeaderText = "Medicine Route"
        Me.DataGridViewDoctorPrescription.Columns.Add(Me.MedicineRoute)
        Me.MedicineGuidance.Name = "MedicineGuidance"
        Me.MedicineGuidance.HeaderText = "Medicine Guidance"
        Me.DataGridViewDoctorPrescription.Columns.Add(Me.MedicineGuidance)
        Me.MedicineDuration.Name = "MedicineDuration"
        Me.MedicineDuration.HeaderText = "Medicine Duration"
        Me.DataGridViewDoctorPrescription.Columns.Add(Me.MedicineDuration)
        Me.GenericName.Name = "GenericName"
        Me.GenericName.HeaderText = "Generic Name"
        Me.DataGridViewDoctorPrescription.Columns.Add(Me.GenericName)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label49)
        Me.DateTimePickerDateofBirth.Name = "DateTimePickerDateofBirth"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerDateofBirth)
        Me.ButtonRowUp.Name = "ButtonRowUp"
        Me.ButtonRowUp.Text = "Row Up"
        Me.LayoutPanel.Controls.Add(Me.ButtonRowUp)
        Me.ButtonRowDown.Name = "ButtonRowDown"
        Me.ButtonRowDown.Text = "Row Down"
        Me.LayoutPanel.Controls.Add(Me.ButtonRowDown)
        Me.TextBoxAdvice.Name = "TextBoxAdvice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAdvice)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label48)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PatientThyroidRecord"
        Me.Text = "Patient Thyroid Record"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
