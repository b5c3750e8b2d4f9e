Partial Class Patient
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelMobile As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientPhone2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientPhone1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientZipCode As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxHealthCard As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxPatientIDBarcode As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ComboBoxCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientId As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientAddressLine1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureBoxPatient As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PictureBoxDefaultImage As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxAutoCode As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeYear As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxHealthCardAllowed As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerHealtechCardIssueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerHealthCardExpireDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LabelSelectImage As System.Windows.Forms.Label
    Friend WithEvents LabelClear As System.Windows.Forms.Label
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents CalendarColumn2 As CalendarColumn
    Friend WithEvents ButtonPatientTrackRecords As System.Windows.Forms.Button
    Friend WithEvents ComboBoxPatientAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxPatientOtherAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientReligion As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientEducation As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelMobile = New System.Windows.Forms.Label()
        Me.TextBoxPatientPhone2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxPatientPhone1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxPatientZipCode = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxHealthCard = New System.Windows.Forms.TextBox()
        Me.PictureBoxPatientIDBarcode = New System.Windows.Forms.PictureBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxPatientAddressLine1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureBoxPatient = New System.Windows.Forms.PictureBox()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureBoxDefaultImage = New System.Windows.Forms.PictureBox()
        Me.CheckBoxAutoCode = New System.Windows.Forms.CheckBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxDistrict = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxHealthCardAllowed = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DateTimePickerHealtechCardIssueDate = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerHealthCardExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelSelectImage = New System.Windows.Forms.Label()
        Me.LabelClear = New System.Windows.Forms.Label()
        Me.CalendarColumn1 = New CalendarColumn()
        Me.CalendarColumn2 = New CalendarColumn()
        Me.ButtonPatientTrackRecords = New System.Windows.Forms.Button()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.TextBoxPatientOtherAddress = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientReligion = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientEducation = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBoxPatientOccupation = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ButtonPatientIDCard = New System.Windows.Forms.Button()
        Me.ComboBoxPoliceStation = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.TextBoxSearchByPatientID = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchByPatientName = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchByPatientPhone = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchByHealthCardNo = New System.Windows.Forms.TextBox()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ButtonSearchByTrackNo = New Button()
        Me.Label16 = New Label()
        Me.TextBoxFather = New TextBox()
        Me.Label17 = New Label()
        Me.TextBoxSpouse = New TextBox()
        Me.ComboBoxPatientCareOf = New ComboBox()
        Me.Label11 = New Label()
        Me.ComboBoxPatientBloodGroup = New ComboBox()
        Me.Label33 = New Label()
        Me.DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New DataGridViewTextBoxColumn()
        Me.ComboBoxHealthCardType = New ComboBox()
        Me.Label34 = New Label()
        Me.CheckBoxImage = New CheckBox()
        Me.CheckBoxBloodGroup = New CheckBox()
        Me.CheckBoxAddress = New CheckBox()
        Me.CheckBoxPhone = New CheckBox()
        Me.CheckBoxSex = New CheckBox()
        Me.CheckBoxDOB = New CheckBox()
        Me.CheckBoxCardValidity = New CheckBox()
        Me.CheckBoxCompany = New CheckBox()
        Me.Label35 = New Label()
        Me.ComboBoxMaritalStatus = New ComboBox()
        Me.Label36 = New Label()
        Me.TextBoxSearchByCareOf = New TextBox()
        Me.CheckBoxCareOf = New CheckBox()
        Me.DataGridViewTextBoxColumn22 = New DataGridViewTextBoxColumn()
        Me.DateTimePickerBirthDate = New DateTimePicker()
        Me.TextBoxCareOfCode = New TextBox()
        Me.Label1 = New Label()
        Me.TextBoxNID = New TextBox()
        Me.PatientID = New DataGridViewTextBoxColumn()
        Me.PatientName = New DataGridViewTextBoxColumn()
        Me.PatientAddressLine1 = New DataGridViewTextBoxColumn()
        Me.PatientCity = New DataGridViewTextBoxColumn()
        Me.PatientZipCode = New DataGridViewTextBoxColumn()
        Me.PatientSubDistrict = New DataGridViewTextBoxColumn()
        Me.PatientCountry = New DataGridViewTextBoxColumn()
        Me.PatientAge = New DataGridViewTextBoxColumn()
        Me.PatientSex = New DataGridViewTextBoxColumn()
        Me.PatientPhone1 = New DataGridViewTextBoxColumn()
        Me.PatientPhone2 = New DataGridViewTextBoxColumn()
        Me.PatientReligion = New DataGridViewTextBoxColumn()
        Me.PatientOtherAddress = New DataGridViewTextBoxColumn()
        Me.PatientEducation = New DataGridViewTextBoxColumn()
        Me.PatientOccupation = New DataGridViewTextBoxColumn()
        Me.PatientStatus = New DataGridViewTextBoxColumn()
        Me.PatientAddressLine2 = New DataGridViewTextBoxColumn()
        Me.HealthCardIssueDate = New DataGridViewTextBoxColumn()
        Me.HealthCardExpireDate = New DataGridViewTextBoxColumn()
        Me.PatientCareOf = New DataGridViewTextBoxColumn()
        Me.NID = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxPatientUnion = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxPatientMother = New System.Windows.Forms.TextBox()
        Me.TrackDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrackNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonDiagnosticRegistration = New System.Windows.Forms.Button()
        Me.ButtonIPDAdmissionBilling = New System.Windows.Forms.Button()
        Me.ButtonOPDRegistration = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxPatientEmailAddress = New System.Windows.Forms.TextBox()
        Me.ButtonBirthCerticate = New System.Windows.Forms.Button()
        Me.ComboBoxTestName = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ButtonShowChart = New System.Windows.Forms.Button()
        Me.TextBoxPID = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ButtonResetAppsAccess = New System.Windows.Forms.Button()
        Me.ButtonOutdoorTicket = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxPatientPostOffice = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBoxPatientWardNo = New System.Windows.Forms.TextBox()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.ComboBoxSex.Items.AddRange(New Object() {"", "M", "F", "O"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.LabelMobile.Name = "LabelMobile"
        Me.LabelMobile.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMobile)
        Me.TextBoxPatientPhone2.Name = "TextBoxPatientPhone2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientPhone2)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.TextBoxPatientPhone1.Name = "TextBoxPatientPhone1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientPhone1)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.TextBoxPatientZipCode.Name = "TextBoxPatientZipCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientZipCode)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxHealthCard.Name = "TextBoxHealthCard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHealthCard)
        Me.PictureBoxPatientIDBarcode.Name = "PictureBoxPatientIDBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxPatientIDBarcode)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCountry)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxPatientId.Name = "TextBoxPatientId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientId)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.Text = "Active"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxActive)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.TextBoxPatientAddressLine1.Name = "TextBoxPatientAddressLine1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientAddressLine1)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientName)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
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
        Me.PictureBoxPatient.Name = "PictureBoxPatient"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxPatient)
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.PictureBoxDefaultImage.Name = "PictureBoxDefaultImage"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxDefaultImage)
        Me.CheckBoxAutoCode.Name = "CheckBoxAutoCode"
        Me.CheckBoxAutoCode.Text = "Auto Code"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAutoCode)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDistrict)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxHealthCardAllowed.Name = "ComboBoxHealthCardAllowed"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxHealthCardAllowed)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.DateTimePickerHealtechCardIssueDate.Name = "DateTimePickerHealtechCardIssueDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerHealtechCardIssueDate)
        Me.DateTimePickerHealthCardExpireDate.Name = "DateTimePickerHealthCardExpireDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerHealthCardExpireDate)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.LabelSelectImage.Name = "LabelSelectImage"
        Me.LabelSelectImage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSelectImage)
        Me.LabelClear.Name = "LabelClear"
        Me.LabelClear.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelClear)
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"
        Me.DataGridView2.Columns.Add(Me.CalendarColumn1)
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.HeaderText = "Calendar Column2"
        Me.DataGridView2.Columns.Add(Me.CalendarColumn2)
        Me.ButtonPatientTrackRecords.Name = "ButtonPatientTrackRecords"
        Me.ButtonPatientTrackRecords.Text = "Patient Track Records"
        Me.LayoutPanel.Controls.Add(Me.ButtonPatientTrackRecords)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.TextBoxPatientOtherAddress.Name = "TextBoxPatientOtherAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientOtherAddress)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.ComboBoxPatientReligion.Name = "ComboBoxPatientReligion"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientReligion)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.ComboBoxPatientEducation.Name = "ComboBoxPatientEducation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientEducation)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.ComboBoxPatientOccupation.Name = "ComboBoxPatientOccupation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientOccupation)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.ButtonPatientIDCard.Name = "ButtonPatientIDCard"
        Me.ButtonPatientIDCard.Text = "Patient IDCard"
        Me.LayoutPanel.Controls.Add(Me.ButtonPatientIDCard)
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPoliceStation)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.TextBoxSearchByPatientID.Name = "TextBoxSearchByPatientID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByPatientID)
        Me.TextBoxSearchByPatientName.Name = "TextBoxSearchByPatientName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByPatientName)
        Me.TextBoxSearchByPatientPhone.Name = "TextBoxSearchByPatientPhone"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByPatientPhone)
        Me.TextBoxSearchByHealthCardNo.Name = "TextBoxSearchByHealthCardNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByHealthCardNo)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.ButtonSearchByTrackNo.Name = "ButtonSearchByTrackNo"
        Me.ButtonSearchByTrackNo.Text = "Search By Track No"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchByTrackNo)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.TextBoxFather.Name = "TextBoxFather"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFather)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.TextBoxSpouse.Name = "TextBoxSpouse"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSpouse)
        Me.ComboBoxPatientCareOf.Name = "ComboBoxPatientCareOf"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientCareOf)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.ComboBoxPatientBloodGroup.Name = "ComboBoxPatientBloodGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientBloodGroup)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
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
        Me.ComboBoxHealthCardType.Name = "ComboBoxHealthCardType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxHealthCardType)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.CheckBoxImage.Name = "CheckBoxImage"
        Me.CheckBoxImage.Text = "Image"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxImage)
        Me.CheckBoxBloodGroup.Name = "CheckBoxBloodGroup"
        Me.CheckBoxBloodGroup.Text = "Blood Group"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxBloodGroup)
        Me.CheckBoxAddress.Name = "CheckBoxAddress"
        Me.CheckBoxAddress.Text = "Address"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAddress)
        Me.CheckBoxPhone.Name = "CheckBoxPhone"
        Me.CheckBoxPhone.Text = "Phone"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPhone)
        Me.CheckBoxSex.Name = "CheckBoxSex"
        Me.CheckBoxSex.Text = "Sex"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSex)
        Me.CheckBoxDOB.Name = "CheckBoxDOB"
        Me.CheckBoxDOB.Text = "DOB"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDOB)
        Me.CheckBoxCardValidity.Name = "CheckBoxCardValidity"
        Me.CheckBoxCardValidity.Text = "Card Validity"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCardValidity)
        Me.CheckBoxCompany.Name = "CheckBoxCompany"
        Me.CheckBoxCompany.Text = "Company"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCompany)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.ComboBoxMaritalStatus.Name = "ComboBoxMaritalStatus"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxMaritalStatus)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.TextBoxSearchByCareOf.Name = "TextBoxSearchByCareOf"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByCareOf)
        Me.CheckBoxCareOf.Name = "CheckBoxCareOf"
        Me.CheckBoxCareOf.Text = "Care Of"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCareOf)
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DateTimePickerBirthDate.Name = "DateTimePickerBirthDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerBirthDate)
        Me.TextBoxCareOfCode.Name = "TextBoxCareOfCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCareOfCode)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNID)
        Me.PatientID.Name = "PatientID"
        Me.PatientID.HeaderText = "Patient ID"
        Me.DataGridView1.Columns.Add(Me.PatientID)
        Me.PatientName.Name = "PatientName"
        Me.PatientName.HeaderText = "Patient Name"
        Me.DataGridView1.Columns.Add(Me.PatientName)
        Me.PatientAddressLine1.Name = "PatientAddressLine1"
        Me.PatientAddressLine1.HeaderText = "Patient Address Line1"
        Me.DataGridView1.Columns.Add(Me.PatientAddressLine1)
        Me.PatientCity.Name = "PatientCity"
        Me.PatientCity.HeaderText = "Patient City"
        Me.DataGridView1.Columns.Add(Me.PatientCity)
        Me.PatientZipCode.Name = "PatientZipCode"
        Me.PatientZipCode.HeaderText = "Patient Zip Code"
        Me.DataGridView1.Columns.Add(Me.PatientZipCode)
        Me.PatientSubDistrict.Name = "PatientSubDistrict"
        Me.PatientSubDistrict.HeaderText = "Patient Sub District"
        Me.DataGridView1.Columns.Add(Me.PatientSubDistrict)
        Me.PatientCountry.Name = "PatientCountry"
        Me.PatientCountry.HeaderText = "Patient Country"
        Me.DataGridView1.Columns.Add(Me.PatientCountry)
        Me.PatientAge.Name = "PatientAge"
        Me.PatientAge.HeaderText = "Patient Age"
        Me.DataGridView1.Columns.Add(Me.PatientAge)
        Me.PatientSex.Name = "PatientSex"
        Me.PatientSex.HeaderText = "Patient Sex"
        Me.DataGridView1.Columns.Add(Me.PatientSex)
        Me.PatientPhone1.Name = "PatientPhone1"
        Me.PatientPhone1.HeaderText = "Patient Phone1"
        Me.DataGridView1.Columns.Add(Me.PatientPhone1)
        Me.PatientPhone2.Name = "PatientPhone2"
        Me.PatientPhone2.HeaderText = "Patient Phone2"
        Me.DataGridView1.Columns.Add(Me.PatientPhone2)
        Me.PatientReligion.Name = "PatientReligion"
        Me.PatientReligion.HeaderText = "Patient Religion"
        Me.DataGridView1.Columns.Add(Me.PatientReligion)
        Me.PatientOtherAddress.Name = "PatientOtherAddress"
        Me.PatientOtherAddress.HeaderText = "Patient Other Address"
        Me.DataGridView1.Columns.Add(Me.PatientOtherAddress)
        Me.PatientEducation.Name = "PatientEducation"
        Me.PatientEducation.HeaderText = "Patient Education"
        Me.DataGridView1.Columns.Add(Me.PatientEducation)
        Me.PatientOccupation.Name = "PatientOccupation"
        Me.PatientOccupation.HeaderText = "Patient Occupation"
        Me.DataGridView1.Columns.Add(Me.PatientOccupation)
        Me.PatientStatus.Name = "PatientStatus"
        Me.PatientStatus.HeaderText = "Patient Status"
        Me.DataGridView1.Columns.Add(Me.PatientStatus)
        Me.PatientAddressLine2.Name = "PatientAddressLine2"
        Me.PatientAddressLine2.HeaderText = "Patient Address Line2"
        Me.DataGridView1.Columns.Add(Me.PatientAddressLine2)
        Me.HealthCardIssueDate.Name = "HealthCardIssueDate"
        Me.HealthCardIssueDate.HeaderText = "Health Card Issue Date"
        Me.DataGridView1.Columns.Add(Me.HealthCardIssueDate)
        Me.HealthCardExpireDate.Name = "HealthCardExpireDate"
        Me.HealthCardExpireDate.HeaderText = "Health Card Expire Date"
        Me.DataGridView1.Columns.Add(Me.HealthCardExpireDate)
        Me.PatientCareOf.Name = "PatientCareOf"
        Me.PatientCareOf.HeaderText = "Patient Care Of"
        Me.DataGridView1.Columns.Add(Me.PatientCareOf)
        Me.NID.Name = "NID"
        Me.NID.HeaderText = "NID"
        Me.DataGridView1.Columns.Add(Me.NID)
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.ComboBoxPatientUnion.Name = "ComboBoxPatientUnion"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientUnion)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.TextBoxPatientMother.Name = "TextBoxPatientMother"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientMother)
        Me.TrackDate.Name = "TrackDate"
        Me.TrackDate.HeaderText = "Track Date"
        Me.DataGridView2.Columns.Add(Me.TrackDate)
        Me.TrackNumber.Name = "TrackNumber"
        Me.TrackNumber.HeaderText = "Track Number"
        Me.DataGridView2.Columns.Add(Me.TrackNumber)
        Me.ButtonDiagnosticRegistration.Name = "ButtonDiagnosticRegistration"
        Me.ButtonDiagnosticRegistration.Text = "Diagnostic Registration"
        Me.LayoutPanel.Controls.Add(Me.ButtonDiagnosticRegistration)
        Me.ButtonIPDAdmissionBilling.Name = "ButtonIPDAdmissionBilling"
        Me.ButtonIPDAdmissionBilling.Text = "IPDAdmission Billing"
        Me.LayoutPanel.Controls.Add(Me.ButtonIPDAdmissionBilling)
        Me.ButtonOPDRegistration.Name = "ButtonOPDRegistration"
        Me.ButtonOPDRegistration.Text = "OPDRegistration"
        Me.LayoutPanel.Controls.Add(Me.ButtonOPDRegistration)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Text = "Clear"
        Me.LayoutPanel.Controls.Add(Me.ButtonClear)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.TextBoxPatientEmailAddress.Name = "TextBoxPatientEmailAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientEmailAddress)
        Me.ButtonBirthCerticate.Name = "ButtonBirthCerticate"
        Me.ButtonBirthCerticate.Text = "Birth Certicate"
        Me.LayoutPanel.Controls.Add(Me.ButtonBirthCerticate)
        Me.ComboBoxTestName.Name = "ComboBoxTestName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestName)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.ButtonShowChart.Name = "ButtonShowChart"
        Me.ButtonShowChart.Text = "Show Chart"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowChart)
        Me.TextBoxPID.Name = "TextBoxPID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPID)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.Chart1.Name = "Chart1"
        Me.LayoutPanel.Controls.Add(Me.Chart1)
        Me.ButtonResetAppsAccess.Name = "ButtonResetAppsAccess"
        Me.ButtonResetAppsAccess.Text = "Reset Apps Access"
        Me.LayoutPanel.Controls.Add(Me.ButtonResetAppsAccess)
        Me.ButtonOutdoorTicket.Name = "ButtonOutdoorTicket"
        Me.ButtonOutdoorTicket.Text = "Outdoor Ticket"
        Me.LayoutPanel.Controls.Add(Me.ButtonOutdoorTicket)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.TextBoxPatientPostOffice.Name = "TextBoxPatientPostOffice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientPostOffice)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.TextBoxPatientWardNo.Name = "TextBoxPatientWardNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientWardNo)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "Patient"
        Me.Text = "Patient"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
