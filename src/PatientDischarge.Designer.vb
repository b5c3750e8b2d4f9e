Partial Class PatientDischarge
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxTrackNumberBarcode As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As AlnoLia.CalendarColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents RichTextBoxDiagnosis As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBoxRemarks As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerPatientDischargeDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerPatientDischargeTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientAgeMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ButtonUpdatePatientInfo As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerTrackDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMobile As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPatientCity As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientId As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalDue As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateTimePickerAdmissionTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerAdmissionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents RichTextBoxCaseSummary As System.Windows.Forms.RichTextBox

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.RichTextBoxDiagnosis = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxRemarks = New System.Windows.Forms.RichTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DateTimePickerPatientDischargeDate = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerPatientDischargeTime = New System.Windows.Forms.DateTimePicker()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ButtonUpdatePatientInfo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimePickerTrackDate = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientCity = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDue = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerAdmissionTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerAdmissionDate = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.RichTextBoxCaseSummary = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxOperationNote = New System.Windows.Forms.RichTextBox()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.ButtonDischargeForm = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ComboBoxAdmitUnder = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPhysician = New System.Windows.Forms.ComboBox()
        Me.DataGridViewPathologyTest = New System.Windows.Forms.DataGridView()
        Me.ComboBoxPathologyTest = New System.Windows.Forms.ComboBox()
        Me.LabelUnselectAll = New System.Windows.Forms.Label()
        Me.DataGridViewDoctorPrescription = New System.Windows.Forms.DataGridView()
        Me.ButtonRowDown = New System.Windows.Forms.Button()
        Me.ButtonRowUp = New System.Windows.Forms.Button()
        Me.ComboBoxPrescribedRoute = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMedicineType = New System.Windows.Forms.ComboBox()
        Me.ButtonAddMedicine = New System.Windows.Forms.Button()
        Me.ComboBoxPrescribedGuidance = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPrescribedDoses = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBoxMedicine = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPrescribedDuration = New System.Windows.Forms.ComboBox()
        Me.ButtonAdviceRowUp = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ButtonAdviceRowDown = New System.Windows.Forms.Button()
        Me.DataGridViewDoctorAdvice = New System.Windows.Forms.DataGridView()
        Me.ComboBoxDoctorAdvice = New System.Windows.Forms.ComboBox()
        Me.LabelClearAdvice = New System.Windows.Forms.Label()
        Me.ButtonSearchOperationNote = New System.Windows.Forms.Button()
        Me.ButtonSearchCaseSummary = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonTestRowDown = New System.Windows.Forms.Button()
        Me.ButtonTestRowUp = New System.Windows.Forms.Button()
        Me.ComboBoxPatientAdmitFor = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxTrackNo = New System.Windows.Forms.TextBox()
        Me.ButtonDischargeCertificate = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.RadioButtonPage1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPage2 = New System.Windows.Forms.RadioButton()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvColRemoveAdvice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Advice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxMedicineName = New System.Windows.Forms.ComboBox()
        Me.ComboBoxNextFollowup = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMedicalOfficer = New System.Windows.Forms.ComboBox()
        Me.TextBoxDiagnosisCode = New System.Windows.Forms.TextBox()
        Me.ComboBoxDiagnosisName = New System.Windows.Forms.ComboBox()
        Me.DataGridViewDiagnosis = New System.Windows.Forms.DataGridView()
        Me.dgvColRemoveDiagnosis = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DiagnosisName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiagnosisCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonDiagnosisRowDown = New System.Windows.Forms.Button()
        Me.ButtonDiagnosisRowUp = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBoxAdmission_GCS = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBoxAdmission_BP = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBoxDischarge_BP = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBoxDischarge_GCS = New System.Windows.Forms.TextBox()
        Me.RichTextBoxCTScanReport = New System.Windows.Forms.RichTextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.RichTextBoxMRIReport = New System.Windows.Forms.RichTextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.DateTimePickerEventTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerEventDate = New System.Windows.Forms.DateTimePicker()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvColRemoveInvestigation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PathologyTestTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestResult = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ButtonDeleteTemplate = New System.Windows.Forms.Button()
        Me.ComboBoxTemplate = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ButtonSaveTemplate = New System.Windows.Forms.Button()
        Me.TextBoxTemplateID = New System.Windows.Forms.TextBox()
        Me.ButtonDiagnosis = New System.Windows.Forms.Button()
        Me.ButtonRemoveDiagnosis = New System.Windows.Forms.Button()
        Me.dgvColRemove = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvColSave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicineType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicineName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicineDose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicineRoute = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicineGuidance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicineDuration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GenericName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonMedicine = New System.Windows.Forms.Button()
        Me.ButtonDischargeRecord = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn38 = New DataGridViewTextBoxColumn()
        Me.Label28 = New Label()
        Me.ComboBoxDepartment = New ComboBox()
        Me.DischargeTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrackNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdmissionTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diagnosis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Physician = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Treatment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CaseSummary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OperationNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Advice1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdmitUnder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdmitFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Followup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicalOfficer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Admission_GCS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Admission_BP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discharge_GCS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discharge_BP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CTScanReport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRIReport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EventTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxFormat = New System.Windows.Forms.ComboBox()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Text = "Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrint)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"
        Me.DataGridView1.Columns.Add(Me.CalendarColumn1)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.RichTextBoxDiagnosis.Name = "RichTextBoxDiagnosis"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxDiagnosis)
        Me.RichTextBoxRemarks.Name = "RichTextBoxRemarks"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxRemarks)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.DateTimePickerPatientDischargeDate.Name = "DateTimePickerPatientDischargeDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPatientDischargeDate)
        Me.DateTimePickerPatientDischargeTime.Name = "DateTimePickerPatientDischargeTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPatientDischargeTime)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Text = "Show"
        Me.LayoutPanel.Controls.Add(Me.ButtonShow)
        Me.DTPTo.Name = "DTPTo"
        Me.LayoutPanel.Controls.Add(Me.DTPTo)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.DTPFrom.Name = "DTPFrom"
        Me.LayoutPanel.Controls.Add(Me.DTPFrom)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.DateTimePickerTrackDate.Name = "DateTimePickerTrackDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTrackDate)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMobile)
        Me.TextBoxPatientCity.Name = "TextBoxPatientCity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientCity)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxPatientId.Name = "TextBoxPatientId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientId)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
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
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Column8"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Grid View Text Box Column9"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Grid View Text Box Column10"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.DateTimePickerAdmissionTime.Name = "DateTimePickerAdmissionTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAdmissionTime)
        Me.DateTimePickerAdmissionDate.Name = "DateTimePickerAdmissionDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAdmissionDate)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.RichTextBoxCaseSummary.Name = "RichTextBoxCaseSummary"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxCaseSummary)
        Me.RichTextBoxOperationNote.Name = "RichTextBoxOperationNote"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxOperationNote)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPadPrint)
        Me.ButtonDischargeForm.Name = "ButtonDischargeForm"
        Me.ButtonDischargeForm.Text = "Discharge Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonDischargeForm)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label44)
        Me.ComboBoxAdmitUnder.Name = "ComboBoxAdmitUnder"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAdmitUnder)
        Me.ComboBoxPhysician.Name = "ComboBoxPhysician"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPhysician)
        Me.DataGridViewPathologyTest.Name = "DataGridViewPathologyTest"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewPathologyTest)
        Me.ComboBoxPathologyTest.Name = "ComboBoxPathologyTest"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPathologyTest)
        Me.LabelUnselectAll.Name = "LabelUnselectAll"
        Me.LabelUnselectAll.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUnselectAll)
        Me.DataGridViewDoctorPrescription.Name = "DataGridViewDoctorPrescription"
        Me.DataGridViewDoctorPrescription.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewDoctorPrescription)
        Me.ButtonRowDown.Name = "ButtonRowDown"
        Me.ButtonRowDown.Text = "Row Down"
        Me.LayoutPanel.Controls.Add(Me.ButtonRowDown)
        Me.ButtonRowUp.Name = "ButtonRowUp"
        Me.ButtonRowUp.Text = "Row Up"
        Me.LayoutPanel.Controls.Add(Me.ButtonRowUp)
        Me.ComboBoxPrescribedRoute.Name = "ComboBoxPrescribedRoute"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPrescribedRoute)
        Me.ComboBoxMedicineType.Name = "ComboBoxMedicineType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMedicineType)
        Me.ButtonAddMedicine.Name = "ButtonAddMedicine"
        Me.ButtonAddMedicine.Text = "Add Medicine"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddMedicine)
        Me.ComboBoxPrescribedGuidance.Name = "ComboBoxPrescribedGuidance"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPrescribedGuidance)
        Me.ComboBoxPrescribedDoses.Name = "ComboBoxPrescribedDoses"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPrescribedDoses)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.ComboBoxMedicine.Name = "ComboBoxMedicine"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMedicine)
        Me.ComboBoxPrescribedDuration.Name = "ComboBoxPrescribedDuration"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPrescribedDuration)
        Me.ButtonAdviceRowUp.Name = "ButtonAdviceRowUp"
        Me.ButtonAdviceRowUp.Text = "Advice Row Up"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdviceRowUp)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.ButtonAdviceRowDown.Name = "ButtonAdviceRowDown"
        Me.ButtonAdviceRowDown.Text = "Advice Row Down"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdviceRowDown)
        Me.DataGridViewDoctorAdvice.Name = "DataGridViewDoctorAdvice"
        Me.DataGridViewDoctorAdvice.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewDoctorAdvice)
        Me.ComboBoxDoctorAdvice.Name = "ComboBoxDoctorAdvice"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDoctorAdvice)
        Me.LabelClearAdvice.Name = "LabelClearAdvice"
        Me.LabelClearAdvice.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelClearAdvice)
        Me.ButtonSearchOperationNote.Name = "ButtonSearchOperationNote"
        Me.ButtonSearchOperationNote.Text = "Search Operation Note"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchOperationNote)
        Me.ButtonSearchCaseSummary.Name = "ButtonSearchCaseSummary"
        Me.ButtonSearchCaseSummary.Text = "Search Case Summary"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchCaseSummary)
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.ButtonTestRowDown.Name = "ButtonTestRowDown"
        Me.ButtonTestRowDown.Text = "Test Row Down"
        Me.LayoutPanel.Controls.Add(Me.ButtonTestRowDown)
        Me.ButtonTestRowUp.Name = "ButtonTestRowUp"
        Me.ButtonTestRowUp.Text = "Test Row Up"
        Me.LayoutPanel.Controls.Add(Me.ButtonTestRowUp)
        Me.ComboBoxPatientAdmitFor.Name = "ComboBoxPatientAdmitFor"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAdmitFor)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Text = "Clear Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearForm)
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.TextBoxTrackNo.Name = "TextBoxTrackNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNo)
        Me.ButtonDischargeCertificate.Name = "ButtonDischargeCertificate"
        Me.ButtonDischargeCertificate.Text = "Discharge Certificate"
        Me.LayoutPanel.Controls.Add(Me.ButtonDischargeCertificate)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.RadioButtonPage1.Name = "RadioButtonPage1"
        Me.RadioButtonPage1.Text = "Page1"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonPage1)
        Me.RadioButtonPage2.Name = "RadioButtonPage2"
        Me.RadioButtonPage2.Text = "Page2"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonPage2)
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data Grid View Text Box Column24"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Grid View Text Box Column25"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Data Grid View Text Box Column26"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Data Grid View Text Box Column27"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Data Grid View Text Box Column28"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Data Grid View Text Box Column29"
        Me.dgvColRemoveAdvice.Name = "dgvColRemoveAdvice"
        Me.dgvColRemoveAdvice.HeaderText = "dgv Col Remove Advice"
        Me.DataGridViewDoctorAdvice.Columns.Add(Me.dgvColRemoveAdvice)
        Me.Advice.Name = "Advice"
        Me.Advice.HeaderText = "Advice"
        Me.DataGridViewDoctorAdvice.Columns.Add(Me.Advice)
        Me.ComboBoxMedicineName.Name = "ComboBoxMedicineName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMedicineName)
        Me.ComboBoxNextFollowup.Name = "ComboBoxNextFollowup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNextFollowup)
        Me.ComboBoxMedicalOfficer.Name = "ComboBoxMedicalOfficer"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMedicalOfficer)
        Me.TextBoxDiagnosisCode.Name = "TextBoxDiagnosisCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiagnosisCode)
        Me.ComboBoxDiagnosisName.Name = "ComboBoxDiagnosisName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDiagnosisName)
        Me.DataGridViewDiagnosis.Name = "DataGridViewDiagnosis"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewDiagnosis)
        Me.dgvColRemoveDiagnosis.Name = "dgvColRemoveDiagnosis"
        Me.dgvColRemoveDiagnosis.HeaderText = "dgv Col Remove Diagnosis"
        Me.DataGridViewDiagnosis.Columns.Add(Me.dgvColRemoveDiagnosis)
        Me.DiagnosisName.Name = "DiagnosisName"
        Me.DiagnosisName.HeaderText = "Diagnosis Name"
        Me.DataGridViewDiagnosis.Columns.Add(Me.DiagnosisName)
        Me.DiagnosisCode.Name = "DiagnosisCode"
        Me.DiagnosisCode.HeaderText = "Diagnosis Code"
        Me.DataGridViewDiagnosis.Columns.Add(Me.DiagnosisCode)
        Me.ButtonDiagnosisRowDown.Name = "ButtonDiagnosisRowDown"
        Me.ButtonDiagnosisRowDown.Text = "Diagnosis Row Down"
        Me.LayoutPanel.Controls.Add(Me.ButtonDiagnosisRowDown)
        Me.ButtonDiagnosisRowUp.Name = "ButtonDiagnosisRowUp"
        Me.ButtonDiagnosisRowUp.Text = "Diagnosis Row Up"
        Me.LayoutPanel.Controls.Add(Me.ButtonDiagnosisRowUp)
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Data Grid View Text Box Column30"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Data Grid View Text Box Column31"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Data Grid View Text Box Column32"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Data Grid View Text Box Column33"
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.TextBoxAdmission_GCS.Name = "TextBoxAdmission_GCS"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAdmission_GCS)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.TextBoxAdmission_BP.Name = "TextBoxAdmission_BP"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAdmission_BP)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.TextBoxDischarge_BP.Name = "TextBoxDischarge_BP"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDischarge_BP)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.TextBoxDischarge_GCS.Name = "TextBoxDischarge_GCS"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDischarge_GCS)
        Me.RichTextBoxCTScanReport.Name = "RichTextBoxCTScanReport"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxCTScanReport)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.RichTextBoxMRIReport.Name = "RichTextBoxMRIReport"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxMRIReport)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.DateTimePickerEventTime.Name = "DateTimePickerEventTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerEventTime)
        Me.DateTimePickerEventDate.Name = "DateTimePickerEventDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerEventDate)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.HeaderText = "Data Grid View Text Box Column34"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Data Grid View Text Box Column35"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Data Grid View Text Box Column36"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Data Grid View Text Box Column37"
        Me.dgvColRemoveInvestigation.Name = "dgvColRemoveInvestigation"
        Me.dgvColRemoveInvestigation.HeaderText = "dgv Col Remove Investigation"
        Me.DataGridViewPathologyTest.Columns.Add(Me.dgvColRemoveInvestigation)
        Me.PathologyTestTitle.Name = "PathologyTestTitle"
        Me.PathologyTestTitle.HeaderText = "Pathology Test Title"
        Me.DataGridViewPathologyTest.Columns.Add(Me.PathologyTestTitle)
        Me.TestResult.Name = "TestResult"
        Me.TestResult.HeaderText = "Test Result"
        Me.DataGridViewPathologyTest.Columns.Add(Me.TestResult)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.ButtonDeleteTemplate.Name = "ButtonDeleteTemplate"
        Me.ButtonDeleteTemplate.Text = "Delete Template"
        Me.LayoutPanel.Controls.Add(Me.ButtonDeleteTemplate)
        Me.ComboBoxTemplate.Name = "ComboBoxTemplate"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTemplate)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.ButtonSaveTemplate.Name = "ButtonSaveTemplate"
        Me.ButtonSaveTemplate.Text = "Save Template"
        Me.LayoutPanel.Controls.Add(Me.ButtonSaveTemplate)
        Me.TextBoxTemplateID.Name = "TextBoxTemplateID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTemplateID)
        Me.ButtonDiagnosis.Name = "ButtonDiagnosis"
        Me.ButtonDiagnosis.Text = "Diagnosis"
        Me.LayoutPanel.Controls.Add(Me.ButtonDiagnosis)
        Me.ButtonRemoveDiagnosis.Name = "ButtonRemoveDiagnosis"
        Me.ButtonRemoveDiagnosis.Text = "Remove Diagnosis"
        Me.LayoutPanel.Controls.Add(Me.ButtonRemoveDiagnosis)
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
        Me.ButtonMedicine.Name = "ButtonMedicine"
        Me.ButtonMedicine.Text = "Medicine"
        Me.LayoutPanel.Controls.Add(Me.ButtonMedicine)
        Me.ButtonDischargeRecord.Name = "ButtonDischargeRecord"
        Me.ButtonDischargeRecord.Text = "Discharge Record"
        Me.LayoutPanel.Controls.Add(Me.ButtonDischargeRecord)
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Data Grid View Text Box Column38"
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartment)
        Me.DischargeTime.Name = "DischargeTime"
        Me.DischargeTime.HeaderText = "Discharge Time"
        Me.DataGridView1.Columns.Add(Me.DischargeTime)
        Me.TrackNumber.Name = "TrackNumber"
        Me.TrackNumber.HeaderText = "Track Number"
        Me.DataGridView1.Columns.Add(Me.TrackNumber)
        Me.AdmissionTime.Name = "AdmissionTime"
        Me.AdmissionTime.HeaderText = "Admission Time"
        Me.DataGridView1.Columns.Add(Me.AdmissionTime)
        Me.Diagnosis.Name = "Diagnosis"
        Me.Diagnosis.HeaderText = "Diagnosis"
        Me.DataGridView1.Columns.Add(Me.Diagnosis)
        Me.Physician.Name = "Physician"
        Me.Physician.HeaderText = "Physician"
        Me.DataGridView1.Columns.Add(Me.Physician)
        Me.Treatment.Name = "Treatment"
        Me.Treatment.HeaderText = "Treatment"
        Me.DataGridView1.Columns.Add(Me.Treatment)
        Me.CaseSummary.Name = "CaseSummary"
        Me.CaseSummary.HeaderText = "Case Summary"
        Me.DataGridView1.Columns.Add(Me.CaseSummary)
        Me.OperationNote.Name = "OperationNote"
        Me.OperationNote.HeaderText = "Operation Note"
        Me.DataGridView1.Columns.Add(Me.OperationNote)
        Me.Advice1.Name = "Advice1"
        Me.Advice1.HeaderText = "Advice1"
        Me.DataGridView1.Columns.Add(Me.Advice1)
        Me.Remarks.Name = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.DataGridView1.Columns.Add(Me.Remarks)
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.HeaderText = "Entry By"
        Me.DataGridView1.Columns.Add(Me.EntryBy)
        Me.AdmitUnder.Name = "AdmitUnder"
        Me.AdmitUnder.HeaderText = "Admit Under"
        Me.DataGridView1.Columns.Add(Me.AdmitUnder)
        Me.AdmitFor.Name = "AdmitFor"
        Me.AdmitFor.HeaderText = "Admit For"
        Me.DataGridView1.Columns.Add(Me.AdmitFor)
        Me.Followup.Name = "Followup"
        Me.Followup.HeaderText = "Followup"
        Me.DataGridView1.Columns.Add(Me.Followup)
        Me.MedicalOfficer.Name = "MedicalOfficer"
        Me.MedicalOfficer.HeaderText = "Medical Officer"
        Me.DataGridView1.Columns.Add(Me.MedicalOfficer)
        Me.Admission_GCS.Name = "Admission_GCS"
        Me.Admission_GCS.HeaderText = "Admission GCS"
        Me.DataGridView1.Columns.Add(Me.Admission_GCS)
        Me.Admission_BP.Name = "Admission_BP"
        Me.Admission_BP.HeaderText = "Admission BP"
        Me.DataGridView1.Columns.Add(Me.Admission_BP)
        Me.Discharge_GCS.Name = "Discharge_GCS"
        Me.Discharge_GCS.HeaderText = "Discharge GCS"
        Me.DataGridView1.Columns.Add(Me.Discharge_GCS)
        Me.Discharge_BP.Name = "Discharge_BP"
        Me.Discharge_BP.HeaderText = "Discharge BP"
        Me.DataGridView1.Columns.Add(Me.Discharge_BP)
        Me.CTScanReport.Name = "CTScanReport"
        Me.CTScanReport.HeaderText = "CTScan Report"
        Me.DataGridView1.Columns.Add(Me.CTScanReport)
        Me.MRIReport.Name = "MRIReport"
        Me.MRIReport.HeaderText = "MRIReport"
        Me.DataGridView1.Columns.Add(Me.MRIReport)
        Me.EventTime.Name = "EventTime"
        Me.EventTime.HeaderText = "Event Time"
        Me.DataGridView1.Columns.Add(Me.EventTime)
        Me.DepartmentName.Name = "DepartmentName"
        Me.DepartmentName.HeaderText = "Department Name"
        Me.DataGridView1.Columns.Add(Me.DepartmentName)
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Data Grid View Text Box Column39"
        Me.ComboBoxFormat.Name = "ComboBoxFormat"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFormat)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Text = "Update"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdate)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PatientDischarge"
        Me.Text = "Patient Discharge"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
