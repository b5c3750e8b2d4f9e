Partial Class PMS_TestReportGenerate3
    Inherits System.Windows.Forms.Form

    Friend WithEvents ShowTest As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ImageName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LabSampleCollectionTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PendingTrack As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Field15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Field8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents field5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents field10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Printed As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TestList As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Approved As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Generated As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Reports As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Included As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestMaxValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestMinValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Charges As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NormalRange As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstimatedValue2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstimatedValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_TYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EditTest As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ListBoxRemarks As System.Windows.Forms.ListBox
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonReport As System.Windows.Forms.Button
    Friend WithEvents ButtonEditTrackImage As System.Windows.Forms.Button
    Friend WithEvents LabelMonocyte As System.Windows.Forms.Label
    Friend WithEvents TextBoxTestName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTestCode As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewReports As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxDoubleImagePerRow As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonNotApproved As System.Windows.Forms.Button
    Friend WithEvents ButtonShowLISData As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ShowTest = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ImageName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LabSampleCollectionTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PendingTrack = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Field15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Field8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.field5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.field10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Printed = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TestList = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Approved = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Generated = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Reports = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Included = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestMaxValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestMinValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charges = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NormalRange = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstimatedValue2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstimatedValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_TYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EditTest = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ListBoxRemarks = New System.Windows.Forms.ListBox()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ButtonReport = New System.Windows.Forms.Button()
        Me.ButtonEditTrackImage = New System.Windows.Forms.Button()
        Me.LabelMonocyte = New System.Windows.Forms.Label()
        Me.TextBoxTestName = New System.Windows.Forms.TextBox()
        Me.TextBoxTestCode = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewReports = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxDoubleImagePerRow = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonNotApproved = New System.Windows.Forms.Button()
        Me.ButtonShowLISData = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelSelectAllImage = New System.Windows.Forms.Label()
        Me.LabelUnselectAllImage = New System.Windows.Forms.Label()
        Me.RichTextBoxReportFooter = New System.Windows.Forms.RichTextBox()
        Me.ButtonPending = New System.Windows.Forms.Button()
        Me.ButtonTransferred = New System.Windows.Forms.Button()
        Me.ButtonRejected = New System.Windows.Forms.Button()
        Me.ButtonRefreshPendingList = New System.Windows.Forms.Button()
        Me.CheckBoxAuto = New System.Windows.Forms.CheckBox()
        Me.ButtonRemoveNotGenerateReason = New System.Windows.Forms.Button()
        Me.ButtonAddNotGenerateReason = New System.Windows.Forms.Button()
        Me.ComboBoxNotGenerateReason = New System.Windows.Forms.ComboBox()
        Me.LabelServiceCode = New System.Windows.Forms.Label()
        Me.ButtonNonPrepareReason = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.ButtonPendingReports = New System.Windows.Forms.Button()
        Me.CheckBoxCheckNormal = New System.Windows.Forms.CheckBox()
        Me.ComboBoxReportByDoctor = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ButtonDiagnosticReportsPanel = New System.Windows.Forms.Button()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.ComboBoxTestComments = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxCulture = New System.Windows.Forms.GroupBox()
        Me.RichTextBoxColonyCountBacteriaC = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxColonyCountBacteriaB = New System.Windows.Forms.RichTextBox()
        Me.ComboBoxBatceriaGrowthC = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBatceriaGrowthB = New System.Windows.Forms.ComboBox()
        Me.RichTextBoxCultureAtBacteriaC = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxCultureAtBacteriaB = New System.Windows.Forms.RichTextBox()
        Me.ComboBoxBatceriaGrowthA = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RichTextBoxColonyCountBacteriaA = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxCultureAtBacteriaA = New System.Windows.Forms.RichTextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Antibiotics = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MICA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.A = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.B = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.C = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ComboBoxBacteriaC = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBacteriaB = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBacteriaA = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelSelectAll = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxGeneratedReportFooter = New System.Windows.Forms.ComboBox()
        Me.RichTextBoxStudyName2 = New System.Windows.Forms.RichTextBox()
        Me.ComboBoxTestResults = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxReportFormat = New System.Windows.Forms.ComboBox()
        Me.CheckBoxTestResultAutoFormat = New System.Windows.Forms.CheckBox()
        Me.CheckBoxReportPrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWBCProfileAutoCal = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPad = New System.Windows.Forms.CheckBox()
        Me.ComboBoxReportName = New System.Windows.Forms.ComboBox()
        Me.ButtonDeleteTrackImage = New System.Windows.Forms.Button()
        Me.ButtonAddPathologyImage = New System.Windows.Forms.Button()
        Me.PictureBoxPathologyTest = New System.Windows.Forms.PictureBox()
        Me.DateTimePickerAppointmentTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerAppointmentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ButtonGenerateReport = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxRemarksList = New System.Windows.Forms.CheckBox()
        Me.ComboBoxPatientBloodGroup = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxCabin = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxBed = New System.Windows.Forms.TextBox()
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
        Me.ButtonUpdatePatientInfo = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RichTextBoxClinicalHistory = New System.Windows.Forms.RichTextBox()
        Me.LabelDose1 = New System.Windows.Forms.Label()
        Me.ButtonFont = New System.Windows.Forms.Button()
        Me.ButtonFontTimeNewRoman = New System.Windows.Forms.Button()
        Me.ButtonBold = New System.Windows.Forms.Button()
        Me.ButtonItalic = New System.Windows.Forms.Button()
        Me.PictureBoxTrackNumberBarcode = New System.Windows.Forms.PictureBox()
        Me.ButtonUnderLine = New System.Windows.Forms.Button()
        Me.DateTimePickerReportTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerReportDate = New System.Windows.Forms.DateTimePicker()
        Me.ButtonFontSizePlus = New System.Windows.Forms.Button()
        Me.ButtonFontSizeMinus = New System.Windows.Forms.Button()
        Me.CheckBoxCulture = New System.Windows.Forms.CheckBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.ButtonRegular = New System.Windows.Forms.Button()
        Me.ComboBoxTrackTestImages = New System.Windows.Forms.ComboBox()
        Me.ButtonSymbol = New System.Windows.Forms.Button()
        Me.ButtonClearAllResults = New System.Windows.Forms.Button()
        Me.ButtonReportFooters = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridViewTestPrinted = New System.Windows.Forms.DataGridView()
        Me.CheckBoxSpellCheck = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelStudyName1 = New System.Windows.Forms.Label()
        Me.LabelComments = New System.Windows.Forms.Label()
        Me.LabelFindings = New System.Windows.Forms.Label()
        Me.CheckBoxBoldText = New System.Windows.Forms.CheckBox()
        Me.RichTextBoxComments = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxDose1 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxStudyName1 = New System.Windows.Forms.RichTextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.RichTextBoxFindings = New System.Windows.Forms.RichTextBox()
        Me.TextBoxDose2 = New System.Windows.Forms.TextBox()
        Me.DataGridViewTrackImages = New System.Windows.Forms.DataGridView()
        Me.GroupBoxFortmat = New System.Windows.Forms.GroupBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CheckBoxChart = New System.Windows.Forms.CheckBox()
        Me.LabelUnselectAll = New System.Windows.Forms.Label()
        Me.TextBoxLabID = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelSample = New System.Windows.Forms.Label()
        Me.RichTextBoxSample = New System.Windows.Forms.RichTextBox()
        Me.CheckBoxIsComplicacy = New System.Windows.Forms.CheckBox()
        Me.TextBoxComplicacy = New System.Windows.Forms.TextBox()
        Me.CheckBoxIsCompleted = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIsReprocessed = New System.Windows.Forms.CheckBox()
        Me.ComboBoxAdvice = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.ShowTest.Name = "ShowTest"
        Me.DataGridView1.Columns.Add(Me.ShowTest)
        Me.ImageName.Name = "ImageName"
        Me.ImageName.HeaderText = "Image Name"
        Me.DataGridViewTrackImages.Columns.Add(Me.ImageName)
        Me.LabSampleCollectionTime.Name = "LabSampleCollectionTime"
        Me.LabSampleCollectionTime.HeaderText = "Lab Sample Collection Time"
        Me.DataGridView4.Columns.Add(Me.LabSampleCollectionTime)
        Me.PendingTrack.Name = "PendingTrack"
        Me.PendingTrack.HeaderText = "Pending Track"
        Me.DataGridView4.Columns.Add(Me.PendingTrack)
        Me.Field15.Name = "Field15"
        Me.Field15.HeaderText = "Field15"
        Me.DataGridView1.Columns.Add(Me.Field15)
        Me.Field8.Name = "Field8"
        Me.Field8.HeaderText = "Field8"
        Me.DataGridView1.Columns.Add(Me.Field8)
        Me.DataFrom.Name = "DataFrom"
        Me.DataFrom.HeaderText = "Data From"
        Me.DataGridView1.Columns.Add(Me.DataFrom)
        Me.field5.Name = "field5"
        Me.field5.HeaderText = "field5"
        Me.DataGridView1.Columns.Add(Me.field5)
        Me.field10.Name = "field10"
        Me.field10.HeaderText = "field10"
        Me.DataGridView1.Columns.Add(Me.field10)
        Me.Printed.Name = "Printed"
        Me.DataGridView1.Columns.Add(Me.Printed)
        Me.TestList.Name = "TestList"
        Me.TestList.HeaderText = "Test List"
        Me.DataGridView1.Columns.Add(Me.TestList)
        Me.Approved.Name = "Approved"
        Me.DataGridView1.Columns.Add(Me.Approved)
        Me.Generated.Name = "Generated"
        Me.DataGridViewReports.Columns.Add(Me.Generated)
        Me.Reports.Name = "Reports"
        Me.Reports.HeaderText = "Reports"
        Me.DataGridViewReports.Columns.Add(Me.Reports)
        Me.Included.Name = "Included"
        Me.DataGridViewTrackImages.Columns.Add(Me.Included)
        Me.Code.Name = "Code"
        Me.Code.HeaderText = "Code"
        Me.DataGridView1.Columns.Add(Me.Code)
        Me.ServiceCode.Name = "ServiceCode"
        Me.ServiceCode.HeaderText = "Service Code"
        Me.DataGridView1.Columns.Add(Me.ServiceCode)
        Me.TestMaxValue.Name = "TestMaxValue"
        Me.TestMaxValue.HeaderText = "Test Max Value"
        Me.DataGridView1.Columns.Add(Me.TestMaxValue)
        Me.TestMinValue.Name = "TestMinValue"
        Me.TestMinValue.HeaderText = "Test Min Value"
        Me.DataGridView1.Columns.Add(Me.TestMinValue)
        Me.Charges.Name = "Charges"
        Me.Charges.HeaderText = "Charges"
        Me.DataGridView1.Columns.Add(Me.Charges)
        Me.TestBy.Name = "TestBy"
        Me.TestBy.HeaderText = "Test By"
        Me.DataGridView1.Columns.Add(Me.TestBy)
        Me.TestDate.Name = "TestDate"
        Me.TestDate.HeaderText = "Test Date"
        Me.DataGridView1.Columns.Add(Me.TestDate)
        Me.Remarks.Name = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.DataGridView1.Columns.Add(Me.Remarks)
        Me.TestTime.Name = "TestTime"
        Me.TestTime.HeaderText = "Test Time"
        Me.DataGridView1.Columns.Add(Me.TestTime)
        Me.NormalRange.Name = "NormalRange"
        Me.NormalRange.HeaderText = "Normal Range"
        Me.DataGridView1.Columns.Add(Me.NormalRange)
        Me.EstimatedValue2.Name = "EstimatedValue2"
        Me.EstimatedValue2.HeaderText = "Estimated Value2"
        Me.DataGridView1.Columns.Add(Me.EstimatedValue2)
        Me.EstimatedValue.Name = "EstimatedValue"
        Me.EstimatedValue.HeaderText = "Estimated Value"
        Me.DataGridView1.Columns.Add(Me.EstimatedValue)
        Me.TestName.Name = "TestName"
        Me.TestName.HeaderText = "Test Name"
        Me.DataGridView1.Columns.Add(Me.TestName)
        Me.TEST_TYPE.Name = "TEST_TYPE"
        Me.TEST_TYPE.HeaderText = "TEST TYPE"
        Me.DataGridView1.Columns.Add(Me.TEST_TYPE)
        Me.TestCode.Name = "TestCode"
        Me.TestCode.HeaderText = "Test Code"
        Me.DataGridView1.Columns.Add(Me.TestCode)
        Me.EditTest.Name = "EditTest"
        Me.EditTest.HeaderText = "Edit Test"
        Me.DataGridView1.Columns.Add(Me.EditTest)
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Grid View Text Box Column25"
        Me.ListBoxRemarks.Name = "ListBoxRemarks"
        Me.LayoutPanel.Controls.Add(Me.ListBoxRemarks)
        Me.DataGridView3.Name = "DataGridView3"
        Me.LayoutPanel.Controls.Add(Me.DataGridView3)
        Me.ButtonReport.Name = "ButtonReport"
        Me.ButtonReport.Text = "Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonReport)
        Me.ButtonEditTrackImage.Name = "ButtonEditTrackImage"
        Me.ButtonEditTrackImage.Text = "Edit Track Image"
        Me.LayoutPanel.Controls.Add(Me.ButtonEditTrackImage)
        Me.LabelMonocyte.Name = "LabelMonocyte"
        Me.LabelMonocyte.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelMonocyte)
        Me.TextBoxTestName.Name = "TextBoxTestName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestName)
        Me.TextBoxTestCode.Name = "TextBoxTestCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestCode)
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
        Me.DataGridViewReports.Name = "DataGridViewReports"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewReports)
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.CheckBoxDoubleImagePerRow.Name = "CheckBoxDoubleImagePerRow"
        Me.CheckBoxDoubleImagePerRow.Text = "Double Image Per Row"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxDoubleImagePerRow)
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
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data Grid View Text Box Column24"
        Me.ButtonNotApproved.Name = "ButtonNotApproved"
        Me.ButtonNotApproved.Text = "Not Approved"
        Me.LayoutPanel.Controls.Add(Me.ButtonNotApproved)
        Me.ButtonShowLISData.Name = "ButtonShowLISData"
        Me.ButtonShowLISData.Text = "Show LISData"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowLISData)
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.LabelSelectAllImage.Name = "LabelSelectAllImage"
        Me.LabelSelectAllImage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSelectAllImage)
        Me.LabelUnselectAllImage.Name = "LabelUnselectAllImage"
        Me.LabelUnselectAllImage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUnselectAllImage)
        Me.RichTextBoxReportFooter.Name = "RichTextBoxReportFooter"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxReportFooter)
        Me.ButtonPending.Name = "ButtonPending"
        Me.ButtonPending.Text = "Pending"
        Me.LayoutPanel.Controls.Add(Me.ButtonPending)
        Me.ButtonTransferred.Name = "ButtonTransferred"
        Me.ButtonTransferred.Text = "Transferred"
        Me.LayoutPanel.Controls.Add(Me.ButtonTransferred)
        Me.ButtonRejected.Name = "ButtonRejected"
        Me.ButtonRejected.Text = "Rejected"
        Me.LayoutPanel.Controls.Add(Me.ButtonRejected)
        Me.ButtonRefreshPendingList.Name = "ButtonRefreshPendingList"
        Me.ButtonRefreshPendingList.Text = "Refresh Pending List"
        Me.LayoutPanel.Controls.Add(Me.ButtonRefreshPendingList)
        Me.CheckBoxAuto.Name = "CheckBoxAuto"
        Me.CheckBoxAuto.Text = "Auto"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxAuto)
        Me.ButtonRemoveNotGenerateReason.Name = "ButtonRemoveNotGenerateReason"
        Me.ButtonRemoveNotGenerateReason.Text = "Remove Not Generate Reason"
        Me.LayoutPanel.Controls.Add(Me.ButtonRemoveNotGenerateReason)
        Me.ButtonAddNotGenerateReason.Name = "ButtonAddNotGenerateReason"
        Me.ButtonAddNotGenerateReason.Text = "Add Not Generate Reason"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddNotGenerateReason)
        Me.ComboBoxNotGenerateReason.Name = "ComboBoxNotGenerateReason"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNotGenerateReason)
        Me.LabelServiceCode.Name = "LabelServiceCode"
        Me.LabelServiceCode.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelServiceCode)
        Me.ButtonNonPrepareReason.Name = "ButtonNonPrepareReason"
        Me.ButtonNonPrepareReason.Text = "Non Prepare Reason"
        Me.LayoutPanel.Controls.Add(Me.ButtonNonPrepareReason)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerDateTo)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartment)
        Me.ButtonPendingReports.Name = "ButtonPendingReports"
        Me.ButtonPendingReports.Text = "Pending Reports"
        Me.LayoutPanel.Controls.Add(Me.ButtonPendingReports)
        Me.CheckBoxCheckNormal.Name = "CheckBoxCheckNormal"
        Me.CheckBoxCheckNormal.Text = "Check Normal"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCheckNormal)
        Me.ComboBoxReportByDoctor.Name = "ComboBoxReportByDoctor"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReportByDoctor)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.ButtonDiagnosticReportsPanel.Name = "ButtonDiagnosticReportsPanel"
        Me.ButtonDiagnosticReportsPanel.Text = "Diagnostic Reports Panel"
        Me.LayoutPanel.Controls.Add(Me.ButtonDiagnosticReportsPanel)
        Me.DataGridView4.Name = "DataGridView4"
        Me.LayoutPanel.Controls.Add(Me.DataGridView4)
        Me.ComboBoxTestComments.Name = "ComboBoxTestComments"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestComments)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.GroupBoxCulture.Name = "GroupBoxCulture"
        Me.GroupBoxCulture.Text = "Culture"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxCulture)
        Me.RichTextBoxColonyCountBacteriaC.Name = "RichTextBoxColonyCountBacteriaC"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxColonyCountBacteriaC)
        Me.RichTextBoxColonyCountBacteriaB.Name = "RichTextBoxColonyCountBacteriaB"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxColonyCountBacteriaB)
        Me.ComboBoxBatceriaGrowthC.Name = "ComboBoxBatceriaGrowthC"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBatceriaGrowthC)
        Me.ComboBoxBatceriaGrowthB.Name = "ComboBoxBatceriaGrowthB"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBatceriaGrowthB)
        Me.RichTextBoxCultureAtBacteriaC.Name = "RichTextBoxCultureAtBacteriaC"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxCultureAtBacteriaC)
        Me.RichTextBoxCultureAtBacteriaB.Name = "RichTextBoxCultureAtBacteriaB"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxCultureAtBacteriaB)
        Me.ComboBoxBatceriaGrowthA.Name = "ComboBoxBatceriaGrowthA"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBatceriaGrowthA)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.RichTextBoxColonyCountBacteriaA.Name = "RichTextBoxColonyCountBacteriaA"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxColonyCountBacteriaA)
        Me.RichTextBoxCultureAtBacteriaA.Name = "RichTextBoxCultureAtBacteriaA"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxCultureAtBacteriaA)
        Me.DataGridView2.Name = "DataGridView2"
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.Antibiotics.Name = "Antibiotics"
        Me.Antibiotics.HeaderText = "Antibiotics"
        Me.DataGridView2.Columns.Add(Me.Antibiotics)
        Me.MICA.Name = "MICA"
        Me.MICA.HeaderText = "MICA"
        Me.DataGridView2.Columns.Add(Me.MICA)
        Me.A.Name = "A"
        Me.A.HeaderText = "A"
        Me.DataGridView2.Columns.Add(Me.A)
        Me.B.Name = "B"
        Me.B.HeaderText = "B"
        Me.DataGridView2.Columns.Add(Me.B)
        Me.C.Name = "C"
        Me.C.HeaderText = "C"
        Me.DataGridView2.Columns.Add(Me.C)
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
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.LabelSelectAll.Name = "LabelSelectAll"
        Me.LabelSelectAll.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSelectAll)
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.ComboBoxGeneratedReportFooter.Name = "ComboBoxGeneratedReportFooter"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxGeneratedReportFooter)
        Me.RichTextBoxStudyName2.Name = "RichTextBoxStudyName2"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxStudyName2)
        Me.ComboBoxTestResults.Name = "ComboBoxTestResults"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestResults)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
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
        Me.ComboBoxReportName.Name = "ComboBoxReportName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReportName)
        Me.ButtonDeleteTrackImage.Name = "ButtonDeleteTrackImage"
        Me.ButtonDeleteTrackImage.Text = "Delete Track Image"
        Me.LayoutPanel.Controls.Add(Me.ButtonDeleteTrackImage)
        Me.ButtonAddPathologyImage.Name = "ButtonAddPathologyImage"
        Me.ButtonAddPathologyImage.Text = "Add Pathology Image"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddPathologyImage)
        Me.PictureBoxPathologyTest.Name = "PictureBoxPathologyTest"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxPathologyTest)
        Me.DateTimePickerAppointmentTime.Name = "DateTimePickerAppointmentTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointmentTime)
        Me.DateTimePickerAppointmentDate.Name = "DateTimePickerAppointmentDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerAppointmentDate)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.ButtonGenerateReport.Name = "ButtonGenerateReport"
        Me.ButtonGenerateReport.Text = "Generate Report"
        Me.LayoutPanel.Controls.Add(Me.ButtonGenerateReport)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.CheckBoxRemarksList.Name = "CheckBoxRemarksList"
        Me.CheckBoxRemarksList.Text = "Remarks List"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxRemarksList)
        Me.ComboBoxPatientBloodGroup.Name = "ComboBoxPatientBloodGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxPatientBloodGroup)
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
        Me.ButtonUpdatePatientInfo.Name = "ButtonUpdatePatientInfo"
        Me.ButtonUpdatePatientInfo.Text = "Update Patient Info"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdatePatientInfo)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.RichTextBoxClinicalHistory.Name = "RichTextBoxClinicalHistory"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxClinicalHistory)
        Me.LabelDose1.Name = "LabelDose1"
        Me.LabelDose1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDose1)
        Me.ButtonFont.Name = "ButtonFont"
        Me.ButtonFont.Text = "Font"
        Me.LayoutPanel.Controls.Add(Me.ButtonFont)
        Me.ButtonFontTimeNewRoman.Name = "ButtonFontTimeNewRoman"
        Me.ButtonFontTimeNewRoman.Text = "Font Time New Roman"
        Me.LayoutPanel.Controls.Add(Me.ButtonFontTimeNewRoman)
        Me.ButtonBold.Name = "ButtonBold"
        Me.ButtonBold.Text = "Bold"
        Me.LayoutPanel.Controls.Add(Me.ButtonBold)
        Me.ButtonItalic.Name = "ButtonItalic"
        Me.ButtonItalic.Text = "Italic"
        Me.LayoutPanel.Controls.Add(Me.ButtonItalic)
        Me.PictureBoxTrackNumberBarcode.Name = "PictureBoxTrackNumberBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxTrackNumberBarcode)
        Me.ButtonUnderLine.Name = "ButtonUnderLine"
        Me.ButtonUnderLine.Text = "Under Line"
        Me.LayoutPanel.Controls.Add(Me.ButtonUnderLine)
        Me.DateTimePickerReportTime.Name = "DateTimePickerReportTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportTime)
        Me.DateTimePickerReportDate.Name = "DateTimePickerReportDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReportDate)
        Me.ButtonFontSizePlus.Name = "ButtonFontSizePlus"
        Me.ButtonFontSizePlus.Text = "Font Size Plus"
        Me.LayoutPanel.Controls.Add(Me.ButtonFontSizePlus)
        Me.ButtonFontSizeMinus.Name = "ButtonFontSizeMinus"
        Me.ButtonFontSizeMinus.Text = "Font Size Minus"
        Me.LayoutPanel.Controls.Add(Me.ButtonFontSizeMinus)
        Me.CheckBoxCulture.Name = "CheckBoxCulture"
        Me.CheckBoxCulture.Text = "Culture"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCulture)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearch)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTrackNumber)
        Me.ButtonRegular.Name = "ButtonRegular"
        Me.ButtonRegular.Text = "Regular"
        Me.LayoutPanel.Controls.Add(Me.ButtonRegular)
        Me.ComboBoxTrackTestImages.Name = "ComboBoxTrackTestImages"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTrackTestImages)
        Me.ButtonSymbol.Name = "ButtonSymbol"
        Me.ButtonSymbol.Text = "Symbol"
        Me.LayoutPanel.Controls.Add(Me.ButtonSymbol)
        Me.ButtonClearAllResults.Name = "ButtonClearAllResults"
        Me.ButtonClearAllResults.Text = "Clear All Results"
        Me.LayoutPanel.Controls.Add(Me.ButtonClearAllResults)
        Me.ButtonReportFooters.Name = "ButtonReportFooters"
        Me.ButtonReportFooters.Text = "Report Footers"
        Me.LayoutPanel.Controls.Add(Me.ButtonReportFooters)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.DataGridViewTestPrinted.Name = "DataGridViewTestPrinted"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewTestPrinted)
        Me.CheckBoxSpellCheck.Name = "CheckBoxSpellCheck"
        Me.CheckBoxSpellCheck.Text = "Spell Check"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSpellCheck)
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
        Me.RichTextBoxComments.Name = "RichTextBoxComments"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxComments)
        Me.RichTextBoxDose1.Name = "RichTextBoxDose1"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxDose1)
        Me.RichTextBoxStudyName1.Name = "RichTextBoxStudyName1"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxStudyName1)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.RichTextBoxFindings.Name = "RichTextBoxFindings"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxFindings)
        Me.TextBoxDose2.Name = "TextBoxDose2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDose2)
        Me.DataGridViewTrackImages.Name = "DataGridViewTrackImages"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewTrackImages)
        Me.GroupBoxFortmat.Name = "GroupBoxFortmat"
        Me.GroupBoxFortmat.Text = "Fortmat"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxFortmat)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.ChartAreas.Add(New System.Windows.Forms.DataVisualization.Charting.ChartArea With {.Name = "ChartArea1"})
        Me.LayoutPanel.Controls.Add(Me.Chart1)
        Me.CheckBoxChart.Name = "CheckBoxChart"
        Me.CheckBoxChart.Text = "Chart"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxChart)
        Me.LabelUnselectAll.Name = "LabelUnselectAll"
        Me.LabelUnselectAll.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUnselectAll)
        Me.TextBoxLabID.Name = "TextBoxLabID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLabID)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.LabelSample.Name = "LabelSample"
        Me.LabelSample.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSample)
        Me.RichTextBoxSample.Name = "RichTextBoxSample"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxSample)
        Me.CheckBoxIsComplicacy.Name = "CheckBoxIsComplicacy"
        Me.CheckBoxIsComplicacy.Text = "Is Complicacy"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIsComplicacy)
        Me.TextBoxComplicacy.Name = "TextBoxComplicacy"
        Me.LayoutPanel.Controls.Add(Me.TextBoxComplicacy)
        Me.CheckBoxIsCompleted.Name = "CheckBoxIsCompleted"
        Me.CheckBoxIsCompleted.Text = "Is Completed"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIsCompleted)
        Me.CheckBoxIsReprocessed.Name = "CheckBoxIsReprocessed"
        Me.CheckBoxIsReprocessed.Text = "Is Reprocessed"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIsReprocessed)
        Me.ComboBoxAdvice.Name = "ComboBoxAdvice"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAdvice)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_TestReportGenerate3"
        Me.Text = "Test Report Generate3"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
