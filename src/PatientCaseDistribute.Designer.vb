Partial Class PatientCaseDistribute
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonNewPatient As System.Windows.Forms.Button
    Friend WithEvents ComboBoxPoliceStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNID As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientAgeMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ButtonUpdatePatientInfo As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRegistrationNo As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerRegistrationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonLoadRecord As System.Windows.Forms.Button
    Friend WithEvents TextBoxWard As System.Windows.Forms.TextBox
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMobile As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPatientId As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientName As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCabin As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBed As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonClearForm As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents PictureBoxTrackNumberBarcode As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.TextBoxCaseNo = New System.Windows.Forms.TextBox()
        Me.TextBoxCourtDetails = New System.Windows.Forms.TextBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DateTimePickerPatientCaseDate = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxTransferNote = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxTransferBy = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxTransferByName = New System.Windows.Forms.TextBox()
        Me.TextBoxTransferByDesignation = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DateTimePickerTransferDate = New System.Windows.Forms.DateTimePicker()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ButtonTransfer = New System.Windows.Forms.Button()
        Me.ComboBoxTransferByDepartment = New System.Windows.Forms.ComboBox()
        Me.LabelUnselectAll = New System.Windows.Forms.Label()
        Me.LabelSelectAll = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxTransferTo = New System.Windows.Forms.ComboBox()
        Me.ButtonAddPatient = New System.Windows.Forms.Button()
        Me.DataGridViewPatient = New System.Windows.Forms.DataGridView()
        Me.dgvColRemovePatient = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PatientID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RegistrationNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RegistrationDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrackNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientAge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientSex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientPhone2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientAddressLine1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ward = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Bed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cabin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientPoliceStation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SelectedRecord = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CaseNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CaseDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransferTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Patients = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CourtDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonNewPatient = New System.Windows.Forms.Button()
        Me.ComboBoxPoliceStation = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBoxDistrict = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ButtonUpdatePatientInfo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxRegistrationNo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateTimePickerRegistrationDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonLoadRecord = New System.Windows.Forms.Button()
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxCabin = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRemarks)
        Me.TextBoxCaseNo.Name = "TextBoxCaseNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCaseNo)
        Me.TextBoxCourtDetails.Name = "TextBoxCourtDetails"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCourtDetails)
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
        Me.DateTimePickerPatientCaseDate.Name = "DateTimePickerPatientCaseDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerPatientCaseDate)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.TextBoxTransferNote.Name = "TextBoxTransferNote"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTransferNote)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.TextBoxTransferBy.Name = "TextBoxTransferBy"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTransferBy)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.TextBoxTransferByName.Name = "TextBoxTransferByName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTransferByName)
        Me.TextBoxTransferByDesignation.Name = "TextBoxTransferByDesignation"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTransferByDesignation)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.DateTimePickerTransferDate.Name = "DateTimePickerTransferDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTransferDate)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.ButtonTransfer.Name = "ButtonTransfer"
        Me.ButtonTransfer.Text = "Transfer"
        Me.LayoutPanel.Controls.Add(Me.ButtonTransfer)
        Me.ComboBoxTransferByDepartment.Name = "ComboBoxTransferByDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTransferByDepartment)
        Me.LabelUnselectAll.Name = "LabelUnselectAll"
        Me.LabelUnselectAll.AutoSize = True
        Me.LabelUnselectAll.Text = "Unselect All"
        Me.LayoutPanel.Controls.Add(Me.LabelUnselectAll)
        Me.LabelSelectAll.Name = "LabelSelectAll"
        Me.LabelSelectAll.AutoSize = True
        Me.LabelSelectAll.Text = "Select All"
        Me.LayoutPanel.Controls.Add(Me.LabelSelectAll)
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.ComboBoxTransferTo.Name = "ComboBoxTransferTo"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTransferTo)
        Me.ButtonAddPatient.Name = "ButtonAddPatient"
        Me.ButtonAddPatient.Text = "Add Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddPatient)
        Me.DataGridViewPatient.Name = "DataGridViewPatient"
        Me.DataGridViewPatient.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewPatient)
        Me.dgvColRemovePatient.Name = "dgvColRemovePatient"
        Me.dgvColRemovePatient.HeaderText = "dgv Col Remove Patient"
        Me.DataGridViewPatient.Columns.Add(Me.dgvColRemovePatient)
        Me.PatientID.Name = "PatientID"
        Me.PatientID.HeaderText = "Patient ID"
        Me.DataGridViewPatient.Columns.Add(Me.PatientID)
        Me.PatientName.Name = "PatientName"
        Me.PatientName.HeaderText = "Patient Name"
        Me.DataGridViewPatient.Columns.Add(Me.PatientName)
        Me.RegistrationNo.Name = "RegistrationNo"
        Me.RegistrationNo.HeaderText = "Registration No"
        Me.DataGridViewPatient.Columns.Add(Me.RegistrationNo)
        Me.RegistrationDate.Name = "RegistrationDate"
        Me.RegistrationDate.HeaderText = "Registration Date"
        Me.DataGridViewPatient.Columns.Add(Me.RegistrationDate)
        Me.TrackNumber.Name = "TrackNumber"
        Me.TrackNumber.HeaderText = "Track Number"
        Me.DataGridViewPatient.Columns.Add(Me.TrackNumber)
        Me.PatientAge.Name = "PatientAge"
        Me.PatientAge.HeaderText = "Patient Age"
        Me.DataGridViewPatient.Columns.Add(Me.PatientAge)
        Me.PatientSex.Name = "PatientSex"
        Me.PatientSex.HeaderText = "Patient Sex"
        Me.DataGridViewPatient.Columns.Add(Me.PatientSex)
        Me.PatientPhone2.Name = "PatientPhone2"
        Me.PatientPhone2.HeaderText = "Patient Phone2"
        Me.DataGridViewPatient.Columns.Add(Me.PatientPhone2)
        Me.PatientAddressLine1.Name = "PatientAddressLine1"
        Me.PatientAddressLine1.HeaderText = "Patient Address Line1"
        Me.DataGridViewPatient.Columns.Add(Me.PatientAddressLine1)
        Me.Ward.Name = "Ward"
        Me.Ward.HeaderText = "Ward"
        Me.DataGridViewPatient.Columns.Add(Me.Ward)
        Me.Bed.Name = "Bed"
        Me.Bed.HeaderText = "Bed"
        Me.DataGridViewPatient.Columns.Add(Me.Bed)
        Me.Cabin.Name = "Cabin"
        Me.Cabin.HeaderText = "Cabin"
        Me.DataGridViewPatient.Columns.Add(Me.Cabin)
        Me.PatientPoliceStation.Name = "PatientPoliceStation"
        Me.PatientPoliceStation.HeaderText = "Patient Police Station"
        Me.DataGridViewPatient.Columns.Add(Me.PatientPoliceStation)
        Me.PatientCity.Name = "PatientCity"
        Me.PatientCity.HeaderText = "Patient City"
        Me.DataGridViewPatient.Columns.Add(Me.PatientCity)
        Me.NID.Name = "NID"
        Me.NID.HeaderText = "NID"
        Me.DataGridViewPatient.Columns.Add(Me.NID)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.SelectedRecord.Name = "SelectedRecord"
        Me.SelectedRecord.HeaderText = "Selected Record"
        Me.DataGridView1.Columns.Add(Me.SelectedRecord)
        Me.CaseNo.Name = "CaseNo"
        Me.CaseNo.HeaderText = "Case No"
        Me.DataGridView1.Columns.Add(Me.CaseNo)
        Me.CaseDate.Name = "CaseDate"
        Me.CaseDate.HeaderText = "Case Date"
        Me.DataGridView1.Columns.Add(Me.CaseDate)
        Me.TransferTo.Name = "TransferTo"
        Me.TransferTo.HeaderText = "Transfer To"
        Me.DataGridView1.Columns.Add(Me.TransferTo)
        Me.Patients.Name = "Patients"
        Me.Patients.HeaderText = "Patients"
        Me.DataGridView1.Columns.Add(Me.Patients)
        Me.CourtDetails.Name = "CourtDetails"
        Me.CourtDetails.HeaderText = "Court Details"
        Me.DataGridView1.Columns.Add(Me.CourtDetails)
        Me.Remarks.Name = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.DataGridView1.Columns.Add(Me.Remarks)
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.HeaderText = "Entry By"
        Me.DataGridView1.Columns.Add(Me.EntryBy)
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.ButtonNewPatient.Name = "ButtonNewPatient"
        Me.ButtonNewPatient.Text = "New Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonNewPatient)
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPoliceStation)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDistrict)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNID)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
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
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.TextBoxRegistrationNo.Name = "TextBoxRegistrationNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRegistrationNo)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.DateTimePickerRegistrationDate.Name = "DateTimePickerRegistrationDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerRegistrationDate)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.ButtonLoadRecord.Name = "ButtonLoadRecord"
        Me.ButtonLoadRecord.Text = "Load Record"
        Me.LayoutPanel.Controls.Add(Me.ButtonLoadRecord)
        Me.TextBoxWard.Name = "TextBoxWard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWard)
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMobile)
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
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Grid View Text Box Column10"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Grid View Text Box Column9"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Column8"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.TextBoxCabin.Name = "TextBoxCabin"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCabin)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.TextBoxBed.Name = "TextBoxBed"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBed)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Text = "Clear Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearForm)
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PatientCaseDistribute"
        Me.Text = "Patient Case Distribute"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
