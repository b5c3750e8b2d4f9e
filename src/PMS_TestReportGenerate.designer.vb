Partial Class PMS_TestReportGenerate
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonGenerateReport As System.Windows.Forms.Button
    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelFindings As System.Windows.Forms.Label
    Friend WithEvents LabelComments As System.Windows.Forms.Label
    Friend WithEvents LabelStudyName1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDose2 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerReportTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerReportDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxTrackNumberBarcode As System.Windows.Forms.PictureBox
    Friend WithEvents LabelDose1 As System.Windows.Forms.Label
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxBoldText As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonBold As System.Windows.Forms.Button
    Friend WithEvents ButtonItalic As System.Windows.Forms.Button
    Friend WithEvents ButtonUnderLine As System.Windows.Forms.Button
    Friend WithEvents ButtonFontSizePlus As System.Windows.Forms.Button
    Friend WithEvents ButtonFontSizeMinus As System.Windows.Forms.Button
    Friend WithEvents ButtonRegular As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RichTextBoxClinicalHistory As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxPatientAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeYear As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRefferedBy As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMobile As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPatientAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientCity As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPatientName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientId As System.Windows.Forms.TextBox
    Friend WithEvents ButtonDoctors As System.Windows.Forms.Button
    Friend WithEvents ButtonSymbol As System.Windows.Forms.Button
    Friend WithEvents RichTextBoxFindings As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBoxStudyName1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBoxDose1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBoxComments As System.Windows.Forms.RichTextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonGenerateReport = New System.Windows.Forms.Button()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.LabelFindings = New System.Windows.Forms.Label()
        Me.LabelComments = New System.Windows.Forms.Label()
        Me.LabelStudyName1 = New System.Windows.Forms.Label()
        Me.TextBoxDose2 = New System.Windows.Forms.TextBox()
        Me.DateTimePickerReportTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerReportDate = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.LabelDose1 = New System.Windows.Forms.Label()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBoxBoldText = New System.Windows.Forms.CheckBox()
        Me.ButtonBold = New System.Windows.Forms.Button()
        Me.ButtonItalic = New System.Windows.Forms.Button()
        Me.ButtonUnderLine = New System.Windows.Forms.Button()
        Me.ButtonFontSizePlus = New System.Windows.Forms.Button()
        Me.ButtonFontSizeMinus = New System.Windows.Forms.Button()
        Me.ButtonRegular = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RichTextBoxClinicalHistory = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.ComboBoxRefferedBy = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxPatientCity = New System.Windows.Forms.TextBox()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxPatientId = New System.Windows.Forms.TextBox()
        Me.ButtonDoctors = New System.Windows.Forms.Button()
        Me.ButtonSymbol = New System.Windows.Forms.Button()
        Me.RichTextBoxFindings = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxStudyName1 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxDose1 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxComments = New System.Windows.Forms.RichTextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RichTextBoxStudyName2 = New System.Windows.Forms.RichTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxTestResults = New System.Windows.Forms.ComboBox()
        Me.ComboBoxGeneratedReportFooter = New System.Windows.Forms.ComboBox()
        Me.ButtonReportFooters = New System.Windows.Forms.Button()
        Me.ButtonClearAllResults = New System.Windows.Forms.Button()
        Me.GroupBoxCulture = New System.Windows.Forms.GroupBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ComboBoxBacteriaC = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBacteriaB = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBacteriaA = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBoxCulture = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBoxFormat = New System.Windows.Forms.CheckBox()
        Me.GroupBoxFortmat = New System.Windows.Forms.GroupBox()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DateTimePickerAppointmentDate = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerAppointmentTime = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxTrackTestImages = New System.Windows.Forms.ComboBox()
        Me.PictureBoxPathologyTest = New System.Windows.Forms.PictureBox()
        Me.ButtonDeleteTrackImage = New System.Windows.Forms.Button()
        Me.ButtonAddPathologyImage = New System.Windows.Forms.Button()
        Me.ButtonEditTrackImage = New System.Windows.Forms.Button()
        Me.CheckBoxDoubleImagePerRow = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxReportName = New System.Windows.Forms.ComboBox()
        Me.TestCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_TYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstimatedValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NormalRange = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charges = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxCabin = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ButtonUpdatePatientInfo = New System.Windows.Forms.Button()
        Me.Antibiotics = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.A = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.B = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.C = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.ButtonFontTimeNewRoman = New System.Windows.Forms.Button()
        Me.RichTextBoxReportFooter = New System.Windows.Forms.RichTextBox()
        Me.ButtonFont = New Button()
        Me.CheckBoxWBCProfileAutoCal = New CheckBox()
        Me.CheckBoxReportPrint = New CheckBox()
        Me.CheckBoxTestResultAutoFormat = New CheckBox()
        Me.ComboBoxReportFormat = New ComboBox()
        Me.CheckBoxChart = New CheckBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TextBoxTestName = New TextBox()
        Me.TextBoxTestCode = New TextBox()
        Me.CheckBoxSpellCheck = New CheckBox()
        Me.ButtonReport = New Button()
        Me.ComboBoxReportByDoctor = New ComboBox()
        Me.Label13 = New Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.ButtonGenerateReport.Name = "ButtonGenerateReport"
        Me.ButtonGenerateReport.Text = "Generate Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonGenerateReport)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.LabelFindings.Name = "LabelFindings"
        Me.LabelFindings.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelFindings)
        Me.LabelComments.Name = "LabelComments"
        Me.LabelComments.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelComments)
        Me.LabelStudyName1.Name = "LabelStudyName1"
        Me.LabelStudyName1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelStudyName1)
        Me.TextBoxDose2.Name = "TextBoxDose2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDose2)
        Me.DateTimePickerReportTime.Name = "DateTimePickerReportTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportTime)
        Me.DateTimePickerReportDate.Name = "DateTimePickerReportDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportDate)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.LabelDose1.Name = "LabelDose1"
        Me.LabelDose1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDose1)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.CheckBoxBoldText.Name = "CheckBoxBoldText"
        Me.CheckBoxBoldText.Text = "Bold Text"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxBoldText)
        Me.ButtonBold.Name = "ButtonBold"
        Me.ButtonBold.Text = "Bold"
        Me.LayoutPanel.Controls.Add(Me.ButtonBold)
        Me.ButtonItalic.Name = "ButtonItalic"
        Me.ButtonItalic.Text = "Italic"
        Me.LayoutPanel.Controls.Add(Me.ButtonItalic)
        Me.ButtonUnderLine.Name = "ButtonUnderLine"
        Me.ButtonUnderLine.Text = "Under Line"
        Me.LayoutPanel.Controls.Add(Me.ButtonUnderLine)
        Me.ButtonFontSizePlus.Name = "ButtonFontSizePlus"
        Me.ButtonFontSizePlus.Text = "Font Size Plus"
        Me.LayoutPanel.Controls.Add(Me.ButtonFontSizePlus)
        Me.ButtonFontSizeMinus.Name = "ButtonFontSizeMinus"
        Me.ButtonFontSizeMinus.Text = "Font Size Minus"
        Me.LayoutPanel.Controls.Add(Me.ButtonFontSizeMinus)
        Me.ButtonRegular.Name = "ButtonRegular"
        Me.ButtonRegular.Text = "Regular"
        Me.LayoutPanel.Controls.Add(Me.ButtonRegular)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.RichTextBoxClinicalHistory.Name = "RichTextBoxClinicalHistory"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxClinicalHistory)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.ComboBoxRefferedBy.Name = "ComboBoxRefferedBy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRefferedBy)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMobile)
        Me.TextBoxPatientAddress.Name = "TextBoxPatientAddress"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientAddress)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxPatientCity.Name = "TextBoxPatientCity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientCity)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientName)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.TextBoxPatientId.Name = "TextBoxPatientId"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPatientId)
        Me.ButtonDoctors.Name = "ButtonDoctors"
        Me.ButtonDoctors.Text = "Doctors"
        Me.LayoutPanel.Controls.Add(Me.ButtonDoctors)
        Me.ButtonSymbol.Name = "ButtonSymbol"
        Me.ButtonSymbol.Text = "Symbol"
        Me.LayoutPanel.Controls.Add(Me.ButtonSymbol)
        Me.RichTextBoxFindings.Name = "RichTextBoxFindings"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxFindings)
        Me.RichTextBoxStudyName1.Name = "RichTextBoxStudyName1"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxStudyName1)
        Me.RichTextBoxDose1.Name = "RichTextBoxDose1"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxDose1)
        Me.RichTextBoxComments.Name = "RichTextBoxComments"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxComments)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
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
        Me.RichTextBoxStudyName2.Name = "RichTextBoxStudyName2"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxStudyName2)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.ComboBoxTestResults.Name = "ComboBoxTestResults"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestResults)
        Me.ComboBoxGeneratedReportFooter.Name = "ComboBoxGeneratedReportFooter"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxGeneratedReportFooter)
        Me.ButtonReportFooters.Name = "ButtonReportFooters"
        Me.ButtonReportFooters.Text = "Report Footers"
        Me.LayoutPanel.Controls.Add(Me.ButtonReportFooters)
        Me.ButtonClearAllResults.Name = "ButtonClearAllResults"
        Me.ButtonClearAllResults.Text = "Clear All Results"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearAllResults)
        Me.GroupBoxCulture.Name = "GroupBoxCulture"
        Me.GroupBoxCulture.Text = "Culture"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxCulture)
        Me.DataGridView2.Name = "DataGridView2"
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.ComboBoxBacteriaC.Name = "ComboBoxBacteriaC"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBacteriaC)
        Me.ComboBoxBacteriaB.Name = "ComboBoxBacteriaB"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBacteriaB)
        Me.ComboBoxBacteriaA.Name = "ComboBoxBacteriaA"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBacteriaA)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.CheckBoxCulture.Name = "CheckBoxCulture"
        Me.CheckBoxCulture.Text = "Culture"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCulture)
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Grid View Text Box Column10"
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.CheckBoxFormat.Name = "CheckBoxFormat"
        Me.CheckBoxFormat.Text = "Format"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFormat)
        Me.GroupBoxFortmat.Name = "GroupBoxFortmat"
        Me.GroupBoxFortmat.Text = "Fortmat"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxFortmat)
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.DateTimePickerAppointmentDate.Name = "DateTimePickerAppointmentDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointmentDate)
        Me.DateTimePickerAppointmentTime.Name = "DateTimePickerAppointmentTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointmentTime)
        Me.ComboBoxTrackTestImages.Name = "ComboBoxTrackTestImages"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTrackTestImages)
        Me.PictureBoxPathologyTest.Name = "PictureBoxPathologyTest"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxPathologyTest)
        Me.ButtonDeleteTrackImage.Name = "ButtonDeleteTrackImage"
        Me.ButtonDeleteTrackImage.Text = "Delete Track Image"
        Me.LayoutPanel.Controls.Add(Me.ButtonDeleteTrackImage)
        Me.ButtonAddPathologyImage.Name = "ButtonAddPathologyImage"
        Me.ButtonAddPathologyImage.Text = "Add Pathology Image"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddPathologyImage)
        Me.ButtonEditTrackImage.Name = "ButtonEditTrackImage"
        Me.ButtonEditTrackImage.Text = "Edit Track Image"
        Me.LayoutPanel.Controls.Add(Me.ButtonEditTrackImage)
        Me.CheckBoxDoubleImagePerRow.Name = "CheckBoxDoubleImagePerRow"
        Me.CheckBoxDoubleImagePerRow.Text = "Double Image Per Row"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDoubleImagePerRow)
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.ComboBoxReportName.Name = "ComboBoxReportName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReportName)
        Me.TestCode.Name = "TestCode"
        Me.TestCode.HeaderText = "Test Code"
        Me.DataGridView1.Columns.Add(Me.TestCode)
        Me.TEST_TYPE.Name = "TEST_TYPE"
        Me.TEST_TYPE.HeaderText = "TEST TYPE"
        Me.DataGridView1.Columns.Add(Me.TEST_TYPE)
        Me.TestName.Name = "TestName"
        Me.TestName.HeaderText = "Test Name"
        Me.DataGridView1.Columns.Add(Me.TestName)
        Me.EstimatedValue.Name = "EstimatedValue"
        Me.EstimatedValue.HeaderText = "Estimated Value"
        Me.DataGridView1.Columns.Add(Me.EstimatedValue)
        Me.NormalRange.Name = "NormalRange"
        Me.NormalRange.HeaderText = "Normal Range"
        Me.DataGridView1.Columns.Add(Me.NormalRange)
        Me.TestDate.Name = "TestDate"
        Me.TestDate.HeaderText = "Test Date"
        Me.DataGridView1.Columns.Add(Me.TestDate)
        Me.TestTime.Name = "TestTime"
        Me.TestTime.HeaderText = "Test Time"
        Me.DataGridView1.Columns.Add(Me.TestTime)
        Me.TestBy.Name = "TestBy"
        Me.TestBy.HeaderText = "Test By"
        Me.DataGridView1.Columns.Add(Me.TestBy)
        Me.Charges.Name = "Charges"
        Me.Charges.HeaderText = "Charges"
        Me.DataGridView1.Columns.Add(Me.Charges)
        Me.Remarks.Name = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.DataGridView1.Columns.Add(Me.Remarks)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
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
        Me.TextBoxWard.Name = "TextBoxWard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWard)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.Antibiotics.Name = "Antibiotics"
        Me.Antibiotics.HeaderText = "Antibiotics"
        Me.DataGridView2.Columns.Add(Me.Antibiotics)
        Me.A.Name = "A"
        Me.A.HeaderText = "A"
        Me.DataGridView2.Columns.Add(Me.A)
        Me.B.Name = "B"
        Me.B.HeaderText = "B"
        Me.DataGridView2.Columns.Add(Me.B)
        Me.C.Name = "C"
        Me.C.HeaderText = "C"
        Me.DataGridView2.Columns.Add(Me.C)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.Text = "Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPad)
        Me.ButtonFontTimeNewRoman.Name = "ButtonFontTimeNewRoman"
        Me.ButtonFontTimeNewRoman.Text = "Font Time New Roman"
        Me.LayoutPanel.Controls.Add(Me.ButtonFontTimeNewRoman)
        Me.RichTextBoxReportFooter.Name = "RichTextBoxReportFooter"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxReportFooter)
        Me.ButtonFont.Name = "ButtonFont"
        Me.ButtonFont.Text = "Font"
        Me.LayoutPanel.Controls.Add(Me.ButtonFont)
        Me.CheckBoxWBCProfileAutoCal.Name = "CheckBoxWBCProfileAutoCal"
        Me.CheckBoxWBCProfileAutoCal.Text = "WBCProfile Auto Cal"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxWBCProfileAutoCal)
        Me.CheckBoxReportPrint.Name = "CheckBoxReportPrint"
        Me.CheckBoxReportPrint.Text = "Report Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxReportPrint)
        Me.CheckBoxTestResultAutoFormat.Name = "CheckBoxTestResultAutoFormat"
        Me.CheckBoxTestResultAutoFormat.Text = "Test Result Auto Format"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestResultAutoFormat)
        Me.ComboBoxReportFormat.Name = "ComboBoxReportFormat"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReportFormat)
        Me.CheckBoxChart.Name = "CheckBoxChart"
        Me.CheckBoxChart.Text = "Chart"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxChart)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.ChartAreas.Add(New System.Windows.Forms.DataVisualization.Charting.ChartArea With {.Name = "ChartArea1"})
        Me.LayoutPanel.Controls.Add(Me.Chart1)
        Me.TextBoxTestName.Name = "TextBoxTestName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestName)
        Me.TextBoxTestCode.Name = "TextBoxTestCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestCode)
        Me.CheckBoxSpellCheck.Name = "CheckBoxSpellCheck"
        Me.CheckBoxSpellCheck.Text = "Spell Check"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSpellCheck)
        Me.ButtonReport.Name = "ButtonReport"
        Me.ButtonReport.Text = "Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonReport)
        Me.ComboBoxReportByDoctor.Name = "ComboBoxReportByDoctor"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReportByDoctor)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_TestReportGenerate"
        Me.Text = "Test Report Generate"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
