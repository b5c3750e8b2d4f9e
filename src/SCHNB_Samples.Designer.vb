Partial Class SCHNB_Samples
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxSearchByCollectionFrom As System.Windows.Forms.TextBox
    Friend WithEvents CalendarColumn1 As AlnoLia.CalendarColumn
    Friend WithEvents CalendarColumn2 As AlnoLia.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxBloodGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMother As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxSearchByDisctrict As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxPoliceStation As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxSearchByPhone As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSearchByName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSearchBySampleID As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatienMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxAgeYear As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxAddress As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPhone As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPatientZipCode As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxSampleIDBarcode As System.Windows.Forms.PictureBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents TextBoxSampletId As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DateTimePickerBirthDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxSampleCollectionBy As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSampleCollectionSource As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSearchByCollectionFrom = New System.Windows.Forms.TextBox()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.CalendarColumn2 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxBloodGroup = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxMother = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSearchByDisctrict = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxPoliceStation = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSearchByPhone = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchByName = New System.Windows.Forms.TextBox()
        Me.TextBoxSearchBySampleID = New System.Windows.Forms.TextBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ComboBoxAgeDay = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatienMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxAgeYear = New System.Windows.Forms.ComboBox()
        Me.TextBoxAddress = New System.Windows.Forms.TextBox()
        Me.ComboBoxDistrict = New System.Windows.Forms.ComboBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxPhone = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientZipCode = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBoxSampleIDBarcode = New System.Windows.Forms.PictureBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TextBoxSampletId = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DateTimePickerBirthDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxSampleCollectionBy = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBoxSampleCollectionSource = New System.Windows.Forms.ComboBox()
        Me.TextBoxWeight = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxSampleCollectionFrom = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DateTimePickerSampleCollectionDate = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxPregnancy = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonPatientCollectionRecords = New System.Windows.Forms.Button()
        Me.ButtonCollectionCard = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBoxSampleStatus = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSampleCollectionFromType = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBoxResult = New System.Windows.Forms.ComboBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ButtonEntryReport = New System.Windows.Forms.Button()
        Me.TestName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Result = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReferenceValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonDisctrictWiseNoOfPatient = New System.Windows.Forms.Button()
        Me.ButtonHospitalWiseNoOfPatient = New System.Windows.Forms.Button()
        Me.ButtonResultRangeWiseNoofPatient = New System.Windows.Forms.Button()
        Me.TextBoxID = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SampleID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SampleName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SamplePhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SampleCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SampleCollectionFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSearchByID = New System.Windows.Forms.TextBox()
        Me.ButtonPrintBarcode = New System.Windows.Forms.Button()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ButtonImportData = New System.Windows.Forms.Button()
        Me.TextBoxTestName = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CheckBoxID = New System.Windows.Forms.CheckBox()
        Me.TextBoxSampleIDFrom = New System.Windows.Forms.TextBox()
        Me.TextBoxSampleIDTo = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ButtonWeightDistributionReport = New System.Windows.Forms.Button()
        Me.ButtonRecordOnPregnancyType = New System.Windows.Forms.Button()
        Me.ButtonEntryRecords = New System.Windows.Forms.Button()
        Me.ButtonYearlyNoOfPatient = New System.Windows.Forms.Button()
        Me.ButtonPositive = New System.Windows.Forms.Button()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.TextBoxSearchByCollectionFrom.Name = "TextBoxSearchByCollectionFrom"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByCollectionFrom)
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.HeaderText = "Calendar Column1"
        Me.DataGridView1.Columns.Add(Me.CalendarColumn1)
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.HeaderText = "Calendar Column2"
        Me.DataGridView1.Columns.Add(Me.CalendarColumn2)
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.ComboBoxBloodGroup.Name = "ComboBoxBloodGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBloodGroup)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Column8"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.TextBoxMother.Name = "TextBoxMother"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMother)
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Grid View Text Box Column9"
        Me.TextBoxSearchByDisctrict.Name = "TextBoxSearchByDisctrict"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByDisctrict)
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPoliceStation)
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Grid View Text Box Column10"
        Me.TextBoxSearchByPhone.Name = "TextBoxSearchByPhone"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByPhone)
        Me.TextBoxSearchByName.Name = "TextBoxSearchByName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByName)
        Me.TextBoxSearchBySampleID.Name = "TextBoxSearchBySampleID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchBySampleID)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.ComboBoxAgeDay.Name = "ComboBoxAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAgeDay)
        Me.ComboBoxPatienMonth.Name = "ComboBoxPatienMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatienMonth)
        Me.ComboBoxAgeYear.Name = "ComboBoxAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAgeYear)
        Me.TextBoxAddress.Name = "TextBoxAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAddress)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDistrict)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.ComboBoxSex.Items.AddRange(New Object() {"", "M", "F", "O"})
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.TextBoxPhone.Name = "TextBoxPhone"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPhone)
        Me.TextBoxPatientZipCode.Name = "TextBoxPatientZipCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientZipCode)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.PictureBoxSampleIDBarcode.Name = "PictureBoxSampleIDBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxSampleIDBarcode)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "btn Save"
        Me.LayoutPanel.Controls.Add(Me.btnSave)
        Me.TextBoxSampletId.Name = "TextBoxSampletId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSampletId)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.TextBoxName.Name = "TextBoxName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxName)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.DateTimePickerBirthDate.Name = "DateTimePickerBirthDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerBirthDate)
        Me.TextBoxSampleCollectionBy.Name = "TextBoxSampleCollectionBy"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSampleCollectionBy)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.ComboBoxSampleCollectionSource.Name = "ComboBoxSampleCollectionSource"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSampleCollectionSource)
        Me.TextBoxWeight.Name = "TextBoxWeight"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWeight)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.TextBoxSampleCollectionFrom.Name = "TextBoxSampleCollectionFrom"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSampleCollectionFrom)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.DateTimePickerSampleCollectionDate.Name = "DateTimePickerSampleCollectionDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerSampleCollectionDate)
        Me.ComboBoxPregnancy.Name = "ComboBoxPregnancy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPregnancy)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.ButtonPatientCollectionRecords.Name = "ButtonPatientCollectionRecords"
        Me.ButtonPatientCollectionRecords.Text = "Patient Collection Records"
        Me.LayoutPanel.Controls.Add(Me.ButtonPatientCollectionRecords)
        Me.ButtonCollectionCard.Name = "ButtonCollectionCard"
        Me.ButtonCollectionCard.Text = "Collection Card"
        Me.LayoutPanel.Controls.Add(Me.ButtonCollectionCard)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.ComboBoxSampleStatus.Name = "ComboBoxSampleStatus"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSampleStatus)
        Me.ComboBoxSampleCollectionFromType.Name = "ComboBoxSampleCollectionFromType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSampleCollectionFromType)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerDateTo)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNote)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.ComboBoxResult.Name = "ComboBoxResult"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxResult)
        Me.DataGridView2.Name = "DataGridView2"
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.ButtonEntryReport.Name = "ButtonEntryReport"
        Me.ButtonEntryReport.Text = "Entry Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonEntryReport)
        Me.TestName.Name = "TestName"
        Me.TestName.HeaderText = "Test Name"
        Me.DataGridView2.Columns.Add(Me.TestName)
        Me.Result.Name = "Result"
        Me.Result.HeaderText = "Result"
        Me.DataGridView2.Columns.Add(Me.Result)
        Me.Unit.Name = "Unit"
        Me.Unit.HeaderText = "Unit"
        Me.DataGridView2.Columns.Add(Me.Unit)
        Me.ReferenceValue.Name = "ReferenceValue"
        Me.ReferenceValue.HeaderText = "Reference Value"
        Me.DataGridView2.Columns.Add(Me.ReferenceValue)
        Me.ButtonDisctrictWiseNoOfPatient.Name = "ButtonDisctrictWiseNoOfPatient"
        Me.ButtonDisctrictWiseNoOfPatient.Text = "Disctrict Wise No Of Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonDisctrictWiseNoOfPatient)
        Me.ButtonHospitalWiseNoOfPatient.Name = "ButtonHospitalWiseNoOfPatient"
        Me.ButtonHospitalWiseNoOfPatient.Text = "Hospital Wise No Of Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonHospitalWiseNoOfPatient)
        Me.ButtonResultRangeWiseNoofPatient.Name = "ButtonResultRangeWiseNoofPatient"
        Me.ButtonResultRangeWiseNoofPatient.Text = "Result Range Wise Noof Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonResultRangeWiseNoofPatient)
        Me.TextBoxID.Name = "TextBoxID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxID)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.SampleID.Name = "SampleID"
        Me.SampleID.HeaderText = "Sample ID"
        Me.DataGridView1.Columns.Add(Me.SampleID)
        Me.ID.Name = "ID"
        Me.ID.HeaderText = "ID"
        Me.DataGridView1.Columns.Add(Me.ID)
        Me.SampleName.Name = "SampleName"
        Me.SampleName.HeaderText = "Sample Name"
        Me.DataGridView1.Columns.Add(Me.SampleName)
        Me.SamplePhone.Name = "SamplePhone"
        Me.SamplePhone.HeaderText = "Sample Phone"
        Me.DataGridView1.Columns.Add(Me.SamplePhone)
        Me.SampleCity.Name = "SampleCity"
        Me.SampleCity.HeaderText = "Sample City"
        Me.DataGridView1.Columns.Add(Me.SampleCity)
        Me.SampleCollectionFrom.Name = "SampleCollectionFrom"
        Me.SampleCollectionFrom.HeaderText = "Sample Collection From"
        Me.DataGridView1.Columns.Add(Me.SampleCollectionFrom)
        Me.TextBoxSearchByID.Name = "TextBoxSearchByID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchByID)
        Me.ButtonPrintBarcode.Name = "ButtonPrintBarcode"
        Me.ButtonPrintBarcode.Text = "Print Barcode"
        Me.LayoutPanel.Controls.Add(Me.ButtonPrintBarcode)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.ButtonImportData.Name = "ButtonImportData"
        Me.ButtonImportData.Text = "Import Data"
        Me.LayoutPanel.Controls.Add(Me.ButtonImportData)
        Me.TextBoxTestName.Name = "TextBoxTestName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestName)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.CheckBoxID.Name = "CheckBoxID"
        Me.CheckBoxID.Text = "ID"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxID)
        Me.TextBoxSampleIDFrom.Name = "TextBoxSampleIDFrom"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSampleIDFrom)
        Me.TextBoxSampleIDTo.Name = "TextBoxSampleIDTo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSampleIDTo)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.ButtonWeightDistributionReport.Name = "ButtonWeightDistributionReport"
        Me.ButtonWeightDistributionReport.Text = "Weight Distribution Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonWeightDistributionReport)
        Me.ButtonRecordOnPregnancyType.Name = "ButtonRecordOnPregnancyType"
        Me.ButtonRecordOnPregnancyType.Text = "Record On Pregnancy Type"
        Me.LayoutPanel.Controls.Add(Me.ButtonRecordOnPregnancyType)
        Me.ButtonEntryRecords.Name = "ButtonEntryRecords"
        Me.ButtonEntryRecords.Text = "Entry Records"
        Me.LayoutPanel.Controls.Add(Me.ButtonEntryRecords)
        Me.ButtonYearlyNoOfPatient.Name = "ButtonYearlyNoOfPatient"
        Me.ButtonYearlyNoOfPatient.Text = "Yearly No Of Patient"
        Me.LayoutPanel.Controls.Add(Me.ButtonYearlyNoOfPatient)
        Me.ButtonPositive.Name = "ButtonPositive"
        Me.ButtonPositive.Text = "Positive"
        Me.LayoutPanel.Controls.Add(Me.ButtonPositive)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "SCHNB_Samples"
        Me.Text = "SCHNB Samples"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
