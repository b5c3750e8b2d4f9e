Partial Class PatientOperationList
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxPatientFather As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxSex As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeYear As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As AlnoLia.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateTimePickerOperationTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerOperationDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonOperationListPrint As System.Windows.Forms.Button
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents PictureBoxTrackNumberBarcode As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonUpdatePatientInfo As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerTrackDate As System.Windows.Forms.DateTimePicker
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
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTotalDue As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDepartmentName As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDepartmentUnit As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUnitHead As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewPatients As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBoxOTNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDiagnosis As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxOperation As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ComboBoxAnesthesia = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.ComboBoxTeamMemberRole = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBoxTeamMemberName = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ButtonAddTeamMember = New System.Windows.Forms.Button()
        Me.DataGridViewTeam = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCopyTo = New System.Windows.Forms.DataGridView()
        Me.CopyTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxCopyTo = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxPreparedBy = New System.Windows.Forms.TextBox()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OperationID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitHead = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OperationDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCopyTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreparedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxOperationID = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonVoid = New System.Windows.Forms.Button()
        Me.TeamMemberName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TeamMemberRole = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.TextBoxOperationNote = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TrackNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OTNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diagnosis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Operation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anesthesia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OperationNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxCabin = New System.Windows.Forms.TextBox()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.LabelCabin = New System.Windows.Forms.Label()
        Me.LabelBed = New System.Windows.Forms.Label()
        Me.TextBoxPatientFather = New System.Windows.Forms.TextBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerOperationTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerOperationDate = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonOperationListPrint = New System.Windows.Forms.Button()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonUpdatePatientInfo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimePickerTrackDate = New System.Windows.Forms.DateTimePicker()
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
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalDue = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxDepartmentName = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBoxDepartmentUnit = New System.Windows.Forms.ComboBox()
        Me.ComboBoxUnitHead = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DataGridViewPatients = New System.Windows.Forms.DataGridView()
        Me.ComboBoxOTNo = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ComboBoxDiagnosis = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxOperation = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.ComboBoxAnesthesia.Name = "ComboBoxAnesthesia"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAnesthesia)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Text = "Add"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdd)
        Me.ComboBoxTeamMemberRole.Name = "ComboBoxTeamMemberRole"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTeamMemberRole)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.ComboBoxTeamMemberName.Name = "ComboBoxTeamMemberName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTeamMemberName)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.ButtonAddTeamMember.Name = "ButtonAddTeamMember"
        Me.ButtonAddTeamMember.Text = "Add Team Member"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddTeamMember)
        Me.DataGridViewTeam.Name = "DataGridViewTeam"
        Me.DataGridViewTeam.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewTeam)
        Me.DataGridViewCopyTo.Name = "DataGridViewCopyTo"
        Me.DataGridViewCopyTo.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewCopyTo)
        Me.CopyTo.Name = "CopyTo"
        Me.CopyTo.HeaderText = "Copy To"
        Me.DataGridViewCopyTo.Columns.Add(Me.CopyTo)
        Me.ComboBoxCopyTo.Name = "ComboBoxCopyTo"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCopyTo)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxPreparedBy.Name = "TextBoxPreparedBy"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPreparedBy)
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRemarks)
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.OperationID.Name = "OperationID"
        Me.OperationID.HeaderText = "Operation ID"
        Me.DataGridView1.Columns.Add(Me.OperationID)
        Me.DepartmentName.Name = "DepartmentName"
        Me.DepartmentName.HeaderText = "Department Name"
        Me.DataGridView1.Columns.Add(Me.DepartmentName)
        Me.DepartmentUnit.Name = "DepartmentUnit"
        Me.DepartmentUnit.HeaderText = "Department Unit"
        Me.DataGridView1.Columns.Add(Me.DepartmentUnit)
        Me.UnitHead.Name = "UnitHead"
        Me.UnitHead.HeaderText = "Unit Head"
        Me.DataGridView1.Columns.Add(Me.UnitHead)
        Me.OperationDateTime.Name = "OperationDateTime"
        Me.OperationDateTime.HeaderText = "Operation Date Time"
        Me.DataGridView1.Columns.Add(Me.OperationDateTime)
        Me.dgvCopyTo.Name = "dgvCopyTo"
        Me.dgvCopyTo.HeaderText = "dgv Copy To"
        Me.DataGridView1.Columns.Add(Me.dgvCopyTo)
        Me.PreparedBy.Name = "PreparedBy"
        Me.PreparedBy.HeaderText = "Prepared By"
        Me.DataGridView1.Columns.Add(Me.PreparedBy)
        Me.Remarks.Name = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.DataGridView1.Columns.Add(Me.Remarks)
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.HeaderText = "Entry On"
        Me.DataGridView1.Columns.Add(Me.EntryOn)
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.HeaderText = "Entry By"
        Me.DataGridView1.Columns.Add(Me.EntryBy)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.TextBoxOperationID.Name = "TextBoxOperationID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOperationID)
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.ButtonVoid.Name = "ButtonVoid"
        Me.ButtonVoid.Text = "Void"
        Me.LayoutPanel.Controls.Add(Me.ButtonVoid)
        Me.TeamMemberName.Name = "TeamMemberName"
        Me.TeamMemberName.HeaderText = "Team Member Name"
        Me.DataGridViewTeam.Columns.Add(Me.TeamMemberName)
        Me.TeamMemberRole.Name = "TeamMemberRole"
        Me.TeamMemberRole.HeaderText = "Team Member Role"
        Me.DataGridViewTeam.Columns.Add(Me.TeamMemberRole)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Text = "Clear Form"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearForm)
        Me.TextBoxOperationNote.Name = "TextBoxOperationNote"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOperationNote)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.TrackNo.Name = "TrackNo"
        Me.TrackNo.HeaderText = "Track No"
        Me.DataGridViewPatients.Columns.Add(Me.TrackNo)
        Me.PatientName.Name = "PatientName"
        Me.PatientName.HeaderText = "Patient Name"
        Me.DataGridViewPatients.Columns.Add(Me.PatientName)
        Me.OTNo.Name = "OTNo"
        Me.OTNo.HeaderText = "OTNo"
        Me.DataGridViewPatients.Columns.Add(Me.OTNo)
        Me.Diagnosis.Name = "Diagnosis"
        Me.Diagnosis.HeaderText = "Diagnosis"
        Me.DataGridViewPatients.Columns.Add(Me.Diagnosis)
        Me.Operation.Name = "Operation"
        Me.Operation.HeaderText = "Operation"
        Me.DataGridViewPatients.Columns.Add(Me.Operation)
        Me.Anesthesia.Name = "Anesthesia"
        Me.Anesthesia.HeaderText = "Anesthesia"
        Me.DataGridViewPatients.Columns.Add(Me.Anesthesia)
        Me.OperationNote.Name = "OperationNote"
        Me.OperationNote.HeaderText = "Operation Note"
        Me.DataGridViewPatients.Columns.Add(Me.OperationNote)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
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
        Me.TextBoxPatientFather.Name = "TextBoxPatientFather"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientFather)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"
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
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.DateTimePickerOperationTime.Name = "DateTimePickerOperationTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerOperationTime)
        Me.DateTimePickerOperationDate.Name = "DateTimePickerOperationDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerOperationDate)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.ButtonOperationListPrint.Name = "ButtonOperationListPrint"
        Me.ButtonOperationListPrint.Text = "Operation List Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonOperationListPrint)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.DateTimePickerTrackDate.Name = "DateTimePickerTrackDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerTrackDate)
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
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.TextBoxTotalDue.Name = "TextBoxTotalDue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDue)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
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
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.ComboBoxDepartmentName.Name = "ComboBoxDepartmentName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartmentName)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.ComboBoxDepartmentUnit.Name = "ComboBoxDepartmentUnit"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartmentUnit)
        Me.ComboBoxUnitHead.Name = "ComboBoxUnitHead"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxUnitHead)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.DataGridViewPatients.Name = "DataGridViewPatients"
        Me.DataGridViewPatients.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridViewPatients)
        Me.ComboBoxOTNo.Name = "ComboBoxOTNo"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxOTNo)
        Me.Label51.Name = "Label51"
        Me.Label51.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label51)
        Me.ComboBoxDiagnosis.Name = "ComboBoxDiagnosis"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDiagnosis)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.ComboBoxOperation.Name = "ComboBoxOperation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxOperation)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PatientOperationList"
        Me.Text = "Patient Operation List"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
