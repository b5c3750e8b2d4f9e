Partial Class PMS_TestReportGenerateAnyID
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxFormat As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCulture As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxFortmat As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxChart As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonFont As System.Windows.Forms.Button
    Friend WithEvents ButtonFontTimeNewRoman As System.Windows.Forms.Button
    Friend WithEvents CheckBoxDoubleImagePerRow As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonBold As System.Windows.Forms.Button
    Friend WithEvents ButtonItalic As System.Windows.Forms.Button
    Friend WithEvents ButtonUnderLine As System.Windows.Forms.Button
    Friend WithEvents ButtonFontSizePlus As System.Windows.Forms.Button
    Friend WithEvents ButtonFontSizeMinus As System.Windows.Forms.Button
    Friend WithEvents ButtonRegular As System.Windows.Forms.Button
    Friend WithEvents ButtonSymbol As System.Windows.Forms.Button
    Friend WithEvents ComboBoxBacteriaC As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBacteriaB As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBacteriaA As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents C As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents B As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents A As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Antibiotics As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonClearAllResults As System.Windows.Forms.Button
    Friend WithEvents ButtonReportFooters As System.Windows.Forms.Button
    Friend WithEvents ComboBoxGeneratedReportFooter As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxTestResults As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBoxStudyName2 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBoxCulture As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ComboBoxReportFormat As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxTestResultAutoFormat As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxReportPrint As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWBCProfileAutoCal As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPad As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxReportName As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonEditTrackImage As System.Windows.Forms.Button
    Friend WithEvents ButtonDeleteTrackImage As System.Windows.Forms.Button
    Friend WithEvents ButtonAddPathologyImage As System.Windows.Forms.Button
    Friend WithEvents PictureBoxPathologyTest As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxTrackTestImages As System.Windows.Forms.ComboBox

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CheckBoxFormat = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCulture = New System.Windows.Forms.CheckBox()
        Me.GroupBoxFortmat = New System.Windows.Forms.GroupBox()
        Me.CheckBoxChart = New System.Windows.Forms.CheckBox()
        Me.ButtonFont = New System.Windows.Forms.Button()
        Me.ButtonFontTimeNewRoman = New System.Windows.Forms.Button()
        Me.CheckBoxDoubleImagePerRow = New System.Windows.Forms.CheckBox()
        Me.ButtonBold = New System.Windows.Forms.Button()
        Me.ButtonItalic = New System.Windows.Forms.Button()
        Me.ButtonUnderLine = New System.Windows.Forms.Button()
        Me.ButtonFontSizePlus = New System.Windows.Forms.Button()
        Me.ButtonFontSizeMinus = New System.Windows.Forms.Button()
        Me.ButtonRegular = New System.Windows.Forms.Button()
        Me.ButtonSymbol = New System.Windows.Forms.Button()
        Me.ComboBoxBacteriaC = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBacteriaB = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBacteriaA = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.C = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.B = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.A = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Antibiotics = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonClearAllResults = New System.Windows.Forms.Button()
        Me.ButtonReportFooters = New System.Windows.Forms.Button()
        Me.ComboBoxGeneratedReportFooter = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTestResults = New System.Windows.Forms.ComboBox()
        Me.RichTextBoxStudyName2 = New System.Windows.Forms.RichTextBox()
        Me.GroupBoxCulture = New System.Windows.Forms.GroupBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ComboBoxReportFormat = New System.Windows.Forms.ComboBox()
        Me.CheckBoxTestResultAutoFormat = New System.Windows.Forms.CheckBox()
        Me.CheckBoxReportPrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWBCProfileAutoCal = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBoxReportName = New System.Windows.Forms.ComboBox()
        Me.ButtonEditTrackImage = New System.Windows.Forms.Button()
        Me.ButtonDeleteTrackImage = New System.Windows.Forms.Button()
        Me.ButtonAddPathologyImage = New System.Windows.Forms.Button()
        Me.PictureBoxPathologyTest = New System.Windows.Forms.PictureBox()
        Me.ComboBoxTrackTestImages = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerAppointmentTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerAppointmentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxCabin = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
        Me.ButtonGenerateReport = New System.Windows.Forms.Button()
        Me.RichTextBoxReportFooter = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxWard = New System.Windows.Forms.TextBox()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonDoctors = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBoxRefferedBy = New System.Windows.Forms.ComboBox()
        Me.RichTextBoxClinicalHistory = New System.Windows.Forms.RichTextBox()
        Me.LabelDose1 = New System.Windows.Forms.Label()
        Me.PictureBoxTrackNumberBarcode = New PictureBox()
        Me.DateTimePickerReportTime = New DateTimePicker()
        Me.DateTimePickerReportDate = New DateTimePicker()
        Me.Label4 = New Label()
        Me.Label3 = New Label()
        Me.Label8 = New Label()
        Me.LabelStudyName1 = New Label()
        Me.LabelComments = New Label()
        Me.LabelFindings = New Label()
        Me.CheckBoxBoldText = New CheckBox()
        Me.TextBoxDose2 = New TextBox()
        Me.RichTextBoxComments = New RichTextBox()
        Me.RichTextBoxDose1 = New RichTextBox()
        Me.RichTextBoxStudyName1 = New RichTextBox()
        Me.DataGridView1 = New DataGridView()
        Me.RichTextBoxFindings = New RichTextBox()
        Me.ButtonUpdatePatientInfo = New Button()
        Me.TextBoxSampleID = New TextBox()
        Me.CheckBoxSpellCheck = New CheckBox()
        Me.DateTimePickerSampleDate = New DateTimePicker()
        Me.ComboBoxTestList = New ComboBox()
        Me.LabelMonocyte = New Label()
        Me.TextBoxTestName = New TextBox()
        Me.TextBoxTestCode = New TextBox()
        Me.ButtonReport = New System.Windows.Forms.Button()
        Me.TextBoxFilter = New System.Windows.Forms.TextBox()
        Me.ButtonAddTest = New System.Windows.Forms.Button()
        Me.ButtonDeleteTest = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn()
        Me.TEST_TYPE = New DataGridViewTextBoxColumn()
        Me.TestName = New DataGridViewTextBoxColumn()
        Me.TestNameDisplay = New DataGridViewTextBoxColumn()
        Me.EstimatedValue = New DataGridViewTextBoxColumn()
        Me.NormalRange = New DataGridViewTextBoxColumn()
        Me.TestCode = New DataGridViewTextBoxColumn()
        Me.TestDate = New DataGridViewTextBoxColumn()
        Me.TestTime = New DataGridViewTextBoxColumn()
        Me.TestBy = New DataGridViewTextBoxColumn()
        Me.Charges = New DataGridViewTextBoxColumn()
        Me.Remarks = New DataGridViewTextBoxColumn()
        Me.TestMinValue = New DataGridViewTextBoxColumn()
        Me.TestMaxValue = New DataGridViewTextBoxColumn()
        Me.ButtonAddBTCT = New Button()
        Me.DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn()
        Me.DataGridView3 = New DataGridView()
        Me.ButtonShowLISData = New Button()
        Me.field10 = New DataGridViewTextBoxColumn()
        Me.field5 = New DataGridViewTextBoxColumn()
        Me.DataFrom = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New DataGridViewTextBoxColumn()
        Me.ComboBoxPatientBloodGroup = New ComboBox()
        Me.Label20 = New Label()
        Me.ComboBoxReportByDoctor = New ComboBox()
        Me.Label21 = New Label()
        Me.ButtonSearchReferBy = New Button()
        Me.ButtonReportTest = New Button()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.CheckBoxFormat.Name = "CheckBoxFormat"
        Me.CheckBoxFormat.Text = "Format"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFormat)
        Me.CheckBoxCulture.Name = "CheckBoxCulture"
        Me.CheckBoxCulture.Text = "Culture"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCulture)
        Me.GroupBoxFortmat.Name = "GroupBoxFortmat"
        Me.GroupBoxFortmat.Text = "Fortmat"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxFortmat)
        Me.CheckBoxChart.Name = "CheckBoxChart"
        Me.CheckBoxChart.Text = "Chart"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxChart)
        Me.ButtonFont.Name = "ButtonFont"
        Me.ButtonFont.Text = "Font"
        Me.LayoutPanel.Controls.Add(Me.ButtonFont)
        Me.ButtonFontTimeNewRoman.Name = "ButtonFontTimeNewRoman"
        Me.ButtonFontTimeNewRoman.Text = "Font Time New Roman"
        Me.LayoutPanel.Controls.Add(Me.ButtonFontTimeNewRoman)
        Me.CheckBoxDoubleImagePerRow.Name = "CheckBoxDoubleImagePerRow"
        Me.CheckBoxDoubleImagePerRow.Text = "Double Image Per Row"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDoubleImagePerRow)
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
        Me.ButtonSymbol.Name = "ButtonSymbol"
        Me.ButtonSymbol.Text = "Symbol"
        Me.LayoutPanel.Controls.Add(Me.ButtonSymbol)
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
        Me.C.Name = "C"
        Me.C.HeaderText = "C"
        Me.DataGridView2.Columns.Add(Me.C)
        Me.B.Name = "B"
        Me.B.HeaderText = "B"
        Me.DataGridView2.Columns.Add(Me.B)
        Me.A.Name = "A"
        Me.A.HeaderText = "A"
        Me.DataGridView2.Columns.Add(Me.A)
        Me.Antibiotics.Name = "Antibiotics"
        Me.Antibiotics.HeaderText = "Antibiotics"
        Me.DataGridView2.Columns.Add(Me.Antibiotics)
        Me.ButtonClearAllResults.Name = "ButtonClearAllResults"
        Me.ButtonClearAllResults.Text = "Clear All Results"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearAllResults)
        Me.ButtonReportFooters.Name = "ButtonReportFooters"
        Me.ButtonReportFooters.Text = "Report Footers"
        Me.LayoutPanel.Controls.Add(Me.ButtonReportFooters)
        Me.ComboBoxGeneratedReportFooter.Name = "ComboBoxGeneratedReportFooter"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxGeneratedReportFooter)
        Me.ComboBoxTestResults.Name = "ComboBoxTestResults"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestResults)
        Me.RichTextBoxStudyName2.Name = "RichTextBoxStudyName2"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxStudyName2)
        Me.GroupBoxCulture.Name = "GroupBoxCulture"
        Me.GroupBoxCulture.Text = "Culture"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxCulture)
        Me.DataGridView2.Name = "DataGridView2"
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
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
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.Chart1.Name = "Chart1"
        Me.Chart1.ChartAreas.Add(New System.Windows.Forms.DataVisualization.Charting.ChartArea With {.Name = "ChartArea1"})
        Me.LayoutPanel.Controls.Add(Me.Chart1)
        Me.ComboBoxReportFormat.Name = "ComboBoxReportFormat"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReportFormat)
        Me.CheckBoxTestResultAutoFormat.Name = "CheckBoxTestResultAutoFormat"
        Me.CheckBoxTestResultAutoFormat.Text = "Test Result Auto Format"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTestResultAutoFormat)
        Me.CheckBoxReportPrint.Name = "CheckBoxReportPrint"
        Me.CheckBoxReportPrint.Text = "Report Print"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxReportPrint)
        Me.CheckBoxWBCProfileAutoCal.Name = "CheckBoxWBCProfileAutoCal"
        Me.CheckBoxWBCProfileAutoCal.Text = "WBCProfile Auto Cal"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxWBCProfileAutoCal)
        Me.CheckBoxPad.Name = "CheckBoxPad"
        Me.CheckBoxPad.Text = "Pad"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPad)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.ComboBoxReportName.Name = "ComboBoxReportName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReportName)
        Me.ButtonEditTrackImage.Name = "ButtonEditTrackImage"
        Me.ButtonEditTrackImage.Text = "Edit Track Image"
        Me.LayoutPanel.Controls.Add(Me.ButtonEditTrackImage)
        Me.ButtonDeleteTrackImage.Name = "ButtonDeleteTrackImage"
        Me.ButtonDeleteTrackImage.Text = "Delete Track Image"
        Me.LayoutPanel.Controls.Add(Me.ButtonDeleteTrackImage)
        Me.ButtonAddPathologyImage.Name = "ButtonAddPathologyImage"
        Me.ButtonAddPathologyImage.Text = "Add Pathology Image"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddPathologyImage)
        Me.PictureBoxPathologyTest.Name = "PictureBoxPathologyTest"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxPathologyTest)
        Me.ComboBoxTrackTestImages.Name = "ComboBoxTrackTestImages"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTrackTestImages)
        Me.DateTimePickerAppointmentTime.Name = "DateTimePickerAppointmentTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointmentTime)
        Me.DateTimePickerAppointmentDate.Name = "DateTimePickerAppointmentDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointmentDate)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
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
        Me.ButtonGenerateReport.Name = "ButtonGenerateReport"
        Me.ButtonGenerateReport.Text = "Generate Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonGenerateReport)
        Me.RichTextBoxReportFooter.Name = "RichTextBoxReportFooter"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxReportFooter)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.TextBoxWard.Name = "TextBoxWard"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWard)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSex)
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
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.ButtonDoctors.Name = "ButtonDoctors"
        Me.ButtonDoctors.Text = "Doctors"
        Me.LayoutPanel.Controls.Add(Me.ButtonDoctors)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.ComboBoxRefferedBy.Name = "ComboBoxRefferedBy"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRefferedBy)
        Me.RichTextBoxClinicalHistory.Name = "RichTextBoxClinicalHistory"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxClinicalHistory)
        Me.LabelDose1.Name = "LabelDose1"
        Me.LabelDose1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDose1)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.DateTimePickerReportTime.Name = "DateTimePickerReportTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportTime)
        Me.DateTimePickerReportDate.Name = "DateTimePickerReportDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportDate)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.LabelStudyName1.Name = "LabelStudyName1"
        Me.LabelStudyName1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelStudyName1)
        Me.LabelComments.Name = "LabelComments"
        Me.LabelComments.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelComments)
        Me.LabelFindings.Name = "LabelFindings"
        Me.LabelFindings.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelFindings)
        Me.CheckBoxBoldText.Name = "CheckBoxBoldText"
        Me.CheckBoxBoldText.Text = "Bold Text"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxBoldText)
        Me.TextBoxDose2.Name = "TextBoxDose2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDose2)
        Me.RichTextBoxComments.Name = "RichTextBoxComments"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxComments)
        Me.RichTextBoxDose1.Name = "RichTextBoxDose1"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxDose1)
        Me.RichTextBoxStudyName1.Name = "RichTextBoxStudyName1"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxStudyName1)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.RichTextBoxFindings.Name = "RichTextBoxFindings"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxFindings)
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.TextBoxSampleID.Name = "TextBoxSampleID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSampleID)
        Me.CheckBoxSpellCheck.Name = "CheckBoxSpellCheck"
        Me.CheckBoxSpellCheck.Text = "Spell Check"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSpellCheck)
        Me.DateTimePickerSampleDate.Name = "DateTimePickerSampleDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerSampleDate)
        Me.ComboBoxTestList.Name = "ComboBoxTestList"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestList)
        Me.LabelMonocyte.Name = "LabelMonocyte"
        Me.LabelMonocyte.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMonocyte)
        Me.TextBoxTestName.Name = "TextBoxTestName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestName)
        Me.TextBoxTestCode.Name = "TextBoxTestCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestCode)
        Me.ButtonReport.Name = "ButtonReport"
        Me.ButtonReport.Text = "Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonReport)
        Me.TextBoxFilter.Name = "TextBoxFilter"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFilter)
        Me.ButtonAddTest.Name = "ButtonAddTest"
        Me.ButtonAddTest.Text = "Add Test"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddTest)
        Me.ButtonDeleteTest.Name = "ButtonDeleteTest"
        Me.ButtonDeleteTest.Text = "Delete Test"
        Me.LayoutPanel.Controls.Add(Me.ButtonDeleteTest)
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.TEST_TYPE.Name = "TEST_TYPE"
        Me.TEST_TYPE.HeaderText = "TEST TYPE"
        Me.DataGridView1.Columns.Add(Me.TEST_TYPE)
        Me.TestName.Name = "TestName"
        Me.TestName.HeaderText = "Test Name"
        Me.DataGridView1.Columns.Add(Me.TestName)
        Me.TestNameDisplay.Name = "TestNameDisplay"
        Me.TestNameDisplay.HeaderText = "Test Name Display"
        Me.DataGridView1.Columns.Add(Me.TestNameDisplay)
        Me.EstimatedValue.Name = "EstimatedValue"
        Me.EstimatedValue.HeaderText = "Estimated Value"
        Me.DataGridView1.Columns.Add(Me.EstimatedValue)
        Me.NormalRange.Name = "NormalRange"
        Me.NormalRange.HeaderText = "Normal Range"
        Me.DataGridView1.Columns.Add(Me.NormalRange)
        Me.TestCode.Name = "TestCode"
        Me.TestCode.HeaderText = "Test Code"
        Me.DataGridView1.Columns.Add(Me.TestCode)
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
        Me.TestMinValue.Name = "TestMinValue"
        Me.TestMinValue.HeaderText = "Test Min Value"
        Me.DataGridView1.Columns.Add(Me.TestMinValue)
        Me.TestMaxValue.Name = "TestMaxValue"
        Me.TestMaxValue.HeaderText = "Test Max Value"
        Me.DataGridView1.Columns.Add(Me.TestMaxValue)
        Me.ButtonAddBTCT.Name = "ButtonAddBTCT"
        Me.ButtonAddBTCT.Text = "Add BTCT"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddBTCT)
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridView3.Name = "DataGridView3"
        Me.LayoutPanel.Controls.Add(Me.DataGridView3)
        Me.ButtonShowLISData.Name = "ButtonShowLISData"
        Me.ButtonShowLISData.Text = "Show LISData"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowLISData)
        Me.field10.Name = "field10"
        Me.field10.HeaderText = "field10"
        Me.DataGridView3.Columns.Add(Me.field10)
        Me.field5.Name = "field5"
        Me.field5.HeaderText = "field5"
        Me.DataGridView3.Columns.Add(Me.field5)
        Me.DataFrom.Name = "DataFrom"
        Me.DataFrom.HeaderText = "Data From"
        Me.DataGridView3.Columns.Add(Me.DataFrom)
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.ComboBoxPatientBloodGroup.Name = "ComboBoxPatientBloodGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientBloodGroup)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.ComboBoxReportByDoctor.Name = "ComboBoxReportByDoctor"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReportByDoctor)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.ButtonSearchReferBy.Name = "ButtonSearchReferBy"
        Me.ButtonSearchReferBy.Text = "Search Refer By"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchReferBy)
        Me.ButtonReportTest.Name = "ButtonReportTest"
        Me.ButtonReportTest.Text = "Report Test"
        Me.LayoutPanel.Controls.Add(Me.ButtonReportTest)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_TestReportGenerateAnyID"
        Me.Text = "Test Report Generate Any ID"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
