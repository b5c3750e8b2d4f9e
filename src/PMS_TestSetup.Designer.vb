Partial Class PMS_TestSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxMachine1En As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTestDisplayOrder As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionPreparation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NamePreparation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodePreparation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DepartmentSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DepartmentCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepartmentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepartmentDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RichTextBoxTestUnit As System.Windows.Forms.RichTextBox
    Friend WithEvents SelectItem As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodeReport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameReport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescriptionReport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxRoundLength As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTEST_TITLE_DISPLAY As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxTestNameSequence As System.Windows.Forms.ComboBox
    Friend WithEvents TestResult As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestResultDisplayOrder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents DataGridViewTestResult As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonTestInServices As System.Windows.Forms.Button
    Friend WithEvents RichTextBoxFindings As System.Windows.Forms.RichTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxTestMaxValue As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxTestMinValue As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxResultMultiplyBy As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxSingleTo2Digit As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAbbottMachineFile As System.Windows.Forms.Button
    Friend WithEvents TextBoxReportFormatFileName As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxNumberofSpace As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxShowComma As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMethodology As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTestMinValueFemale As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTestMaxValueFemale As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTestMinValueChild As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxMachine1En = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxTestDisplayOrder = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionPreparation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NamePreparation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodePreparation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DepartmentSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DepartmentCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RichTextBoxTestUnit = New System.Windows.Forms.RichTextBox()
        Me.SelectItem = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodeReport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameReport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionReport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxRoundLength = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxTEST_TITLE_DISPLAY = New System.Windows.Forms.TextBox()
        Me.ComboBoxTestNameSequence = New System.Windows.Forms.ComboBox()
        Me.TestResult = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestResultDisplayOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DataGridViewTestResult = New System.Windows.Forms.DataGridView()
        Me.ButtonTestInServices = New System.Windows.Forms.Button()
        Me.RichTextBoxFindings = New System.Windows.Forms.RichTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxTestMaxValue = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxTestMinValue = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxResultMultiplyBy = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxSingleTo2Digit = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonAbbottMachineFile = New System.Windows.Forms.Button()
        Me.TextBoxReportFormatFileName = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxNumberofSpace = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBoxShowComma = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxMethodology = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxTestMinValueFemale = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxTestMaxValueFemale = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxTestMinValueChild = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.TextBoxTestTitle = New System.Windows.Forms.TextBox()
        Me.Description = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ComboBoxTestType = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxNormalRange = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxTestFee = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxTestName = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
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
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxSunday = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxSaturday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFriday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThursday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWednesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTuesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMonday = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxMaxTestPerDay = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSaturdayMaxLimit = New System.Windows.Forms.TextBox()
        Me.TextBoxFridayMaxLimit = New System.Windows.Forms.TextBox()
        Me.TextBoxThursdayMaxLimit = New System.Windows.Forms.TextBox()
        Me.TextBoxWednesdayMaxLimit = New System.Windows.Forms.TextBox()
        Me.TextBoxTuesMaxLimit = New System.Windows.Forms.TextBox()
        Me.TextBoxMondayMaxLimit = New System.Windows.Forms.TextBox()
        Me.TextBoxSundayMaxLimit = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxTestMaxValueChild = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_TITLE_DISPLAY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_NAME_SEQUENCE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_UNIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NormalRange = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AvailableDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxTestPerDay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestReports = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_SUNDAY_MAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_MONDAY_MAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_TUESDAY_MAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_WEDNESDAY_MAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_THURSDAY_MAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_FRIDAY_MAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_SATURDAY_MAX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_MACHINE_1_EN = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TestDisplayOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestDepartments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestResultRoundTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_FINDINGS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_MIN_VALUE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_MAX_VALUE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_MIN_VALUE_FEMALE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_MAX_VALUE_FEMALE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_MIN_VALUE_CHILD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_MAX_VALUE_CHILD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResultMultiplyBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SingleTo2Digit = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReportFormatFileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumberofSpace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShowComma = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Methodology = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.CheckBoxMachine1En.Name = "CheckBoxMachine1En"
        Me.CheckBoxMachine1En.Text = "Machine1 En"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxMachine1En)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxTestDisplayOrder.Name = "TextBoxTestDisplayOrder"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestDisplayOrder)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.DataGridView4.Name = "DataGridView4"
        Me.LayoutPanel.Controls.Add(Me.DataGridView4)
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
        Me.DescriptionPreparation.Name = "DescriptionPreparation"
        Me.DescriptionPreparation.HeaderText = "Description Preparation"
        Me.DataGridView4.Columns.Add(Me.DescriptionPreparation)
        Me.NamePreparation.Name = "NamePreparation"
        Me.NamePreparation.HeaderText = "Name Preparation"
        Me.DataGridView4.Columns.Add(Me.NamePreparation)
        Me.CodePreparation.Name = "CodePreparation"
        Me.CodePreparation.HeaderText = "Code Preparation"
        Me.DataGridView4.Columns.Add(Me.CodePreparation)
        Me.ItemSelect.Name = "ItemSelect"
        Me.DataGridView4.Columns.Add(Me.ItemSelect)
        Me.DataGridView3.Name = "DataGridView3"
        Me.LayoutPanel.Controls.Add(Me.DataGridView3)
        Me.DepartmentSelect.Name = "DepartmentSelect"
        Me.DataGridView3.Columns.Add(Me.DepartmentSelect)
        Me.DepartmentCode.Name = "DepartmentCode"
        Me.DepartmentCode.HeaderText = "Department Code"
        Me.DataGridView3.Columns.Add(Me.DepartmentCode)
        Me.DepartmentName.Name = "DepartmentName"
        Me.DepartmentName.HeaderText = "Department Name"
        Me.DataGridView3.Columns.Add(Me.DepartmentName)
        Me.DepartmentDescription.Name = "DepartmentDescription"
        Me.DepartmentDescription.HeaderText = "Department Description"
        Me.DataGridView3.Columns.Add(Me.DepartmentDescription)
        Me.RichTextBoxTestUnit.Name = "RichTextBoxTestUnit"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxTestUnit)
        Me.SelectItem.Name = "SelectItem"
        Me.DataGridView2.Columns.Add(Me.SelectItem)
        Me.CodeReport.Name = "CodeReport"
        Me.CodeReport.HeaderText = "Code Report"
        Me.DataGridView2.Columns.Add(Me.CodeReport)
        Me.NameReport.Name = "NameReport"
        Me.NameReport.HeaderText = "Name Report"
        Me.DataGridView2.Columns.Add(Me.NameReport)
        Me.DescriptionReport.Name = "DescriptionReport"
        Me.DescriptionReport.HeaderText = "Description Report"
        Me.DataGridView2.Columns.Add(Me.DescriptionReport)
        Me.ComboBoxRoundLength.Name = "ComboBoxRoundLength"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxRoundLength)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Data Grid View Text Box Column30"
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.TextBoxTEST_TITLE_DISPLAY.Name = "TextBoxTEST_TITLE_DISPLAY"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTEST_TITLE_DISPLAY)
        Me.ComboBoxTestNameSequence.Name = "ComboBoxTestNameSequence"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestNameSequence)
        Me.TestResult.Name = "TestResult"
        Me.TestResult.HeaderText = "Test Result"
        Me.DataGridViewTestResult.Columns.Add(Me.TestResult)
        Me.TestResultDisplayOrder.Name = "TestResultDisplayOrder"
        Me.TestResultDisplayOrder.HeaderText = "Test Result Display Order"
        Me.DataGridViewTestResult.Columns.Add(Me.TestResultDisplayOrder)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.DataGridViewTestResult.Name = "DataGridViewTestResult"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewTestResult)
        Me.ButtonTestInServices.Name = "ButtonTestInServices"
        Me.ButtonTestInServices.Text = "Test In Services"
        Me.LayoutPanel.Controls.Add(Me.ButtonTestInServices)
        Me.RichTextBoxFindings.Name = "RichTextBoxFindings"
        Me.LayoutPanel.Controls.Add(Me.RichTextBoxFindings)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Data Grid View Text Box Column31"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Data Grid View Text Box Column32"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Data Grid View Text Box Column33"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.HeaderText = "Data Grid View Text Box Column34"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Data Grid View Text Box Column35"
        Me.TextBoxTestMaxValue.Name = "TextBoxTestMaxValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestMaxValue)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Data Grid View Text Box Column36"
        Me.TextBoxTestMinValue.Name = "TextBoxTestMinValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestMinValue)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxResultMultiplyBy.Name = "TextBoxResultMultiplyBy"
        Me.LayoutPanel.Controls.Add(Me.TextBoxResultMultiplyBy)
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Data Grid View Text Box Column37"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Data Grid View Text Box Column38"
        Me.CheckBoxSingleTo2Digit.Name = "CheckBoxSingleTo2Digit"
        Me.CheckBoxSingleTo2Digit.Text = "Single To2 Digit"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSingleTo2Digit)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "2"
        Me.LayoutPanel.Controls.Add(Me.GroupBox2)
        Me.ButtonAbbottMachineFile.Name = "ButtonAbbottMachineFile"
        Me.ButtonAbbottMachineFile.Text = "Abbott Machine File"
        Me.LayoutPanel.Controls.Add(Me.ButtonAbbottMachineFile)
        Me.TextBoxReportFormatFileName.Name = "TextBoxReportFormatFileName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReportFormatFileName)
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Data Grid View Text Box Column39"
        Me.ComboBoxNumberofSpace.Name = "ComboBoxNumberofSpace"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNumberofSpace)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.CheckBoxShowComma.Name = "CheckBoxShowComma"
        Me.CheckBoxShowComma.Text = "Show Comma"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowComma)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.TextBoxMethodology.Name = "TextBoxMethodology"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMethodology)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.TextBoxTestMinValueFemale.Name = "TextBoxTestMinValueFemale"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestMinValueFemale)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.TextBoxTestMaxValueFemale.Name = "TextBoxTestMaxValueFemale"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestMaxValueFemale)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.TextBoxTestMinValueChild.Name = "TextBoxTestMinValueChild"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestMinValueChild)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDescription)
        Me.TextBoxTestTitle.Name = "TextBoxTestTitle"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestTitle)
        Me.Description.Name = "Description"
        Me.Description.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Description)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "btn Save"
        Me.LayoutPanel.Controls.Add(Me.btnSave)
        Me.ComboBoxTestType.Name = "ComboBoxTestType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestType)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.TextBoxNormalRange.Name = "TextBoxNormalRange"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNormalRange)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.TextBoxTestFee.Name = "TextBoxTestFee"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestFee)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCode)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.TextBoxTestName.Name = "TextBoxTestName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestName)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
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
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.CheckBoxSunday.Name = "CheckBoxSunday"
        Me.CheckBoxSunday.Text = "Sunday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSunday)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.CheckBoxSaturday.Name = "CheckBoxSaturday"
        Me.CheckBoxSaturday.Text = "Saturday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSaturday)
        Me.CheckBoxFriday.Name = "CheckBoxFriday"
        Me.CheckBoxFriday.Text = "Friday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFriday)
        Me.CheckBoxThursday.Name = "CheckBoxThursday"
        Me.CheckBoxThursday.Text = "Thursday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxThursday)
        Me.CheckBoxWednesday.Name = "CheckBoxWednesday"
        Me.CheckBoxWednesday.Text = "Wednesday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxWednesday)
        Me.CheckBoxTuesday.Name = "CheckBoxTuesday"
        Me.CheckBoxTuesday.Text = "Tuesday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTuesday)
        Me.CheckBoxMonday.Name = "CheckBoxMonday"
        Me.CheckBoxMonday.Text = "Monday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxMonday)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.TextBoxMaxTestPerDay.Name = "TextBoxMaxTestPerDay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMaxTestPerDay)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.DataGridView2.Name = "DataGridView2"
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.TextBoxSaturdayMaxLimit.Name = "TextBoxSaturdayMaxLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSaturdayMaxLimit)
        Me.TextBoxFridayMaxLimit.Name = "TextBoxFridayMaxLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFridayMaxLimit)
        Me.TextBoxThursdayMaxLimit.Name = "TextBoxThursdayMaxLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxThursdayMaxLimit)
        Me.TextBoxWednesdayMaxLimit.Name = "TextBoxWednesdayMaxLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWednesdayMaxLimit)
        Me.TextBoxTuesMaxLimit.Name = "TextBoxTuesMaxLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTuesMaxLimit)
        Me.TextBoxMondayMaxLimit.Name = "TextBoxMondayMaxLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMondayMaxLimit)
        Me.TextBoxSundayMaxLimit.Name = "TextBoxSundayMaxLimit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSundayMaxLimit)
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
        Me.TextBoxTestMaxValueChild.Name = "TextBoxTestMaxValueChild"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestMaxValueChild)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.Code.Name = "Code"
        Me.Code.HeaderText = "Code"
        Me.DataGridView1.Columns.Add(Me.Code)
        Me.TestTitle.Name = "TestTitle"
        Me.TestTitle.HeaderText = "Test Title"
        Me.DataGridView1.Columns.Add(Me.TestTitle)
        Me.TEST_TITLE_DISPLAY.Name = "TEST_TITLE_DISPLAY"
        Me.TEST_TITLE_DISPLAY.HeaderText = "TEST TITLE DISPLAY"
        Me.DataGridView1.Columns.Add(Me.TEST_TITLE_DISPLAY)
        Me.TestName.Name = "TestName"
        Me.TestName.HeaderText = "Test Name"
        Me.DataGridView1.Columns.Add(Me.TestName)
        Me.TEST_NAME_SEQUENCE.Name = "TEST_NAME_SEQUENCE"
        Me.TEST_NAME_SEQUENCE.HeaderText = "TEST NAME SEQUENCE"
        Me.DataGridView1.Columns.Add(Me.TEST_NAME_SEQUENCE)
        Me.TestType.Name = "TestType"
        Me.TestType.HeaderText = "Test Type"
        Me.DataGridView1.Columns.Add(Me.TestType)
        Me.TEST_UNIT.Name = "TEST_UNIT"
        Me.TEST_UNIT.HeaderText = "TEST UNIT"
        Me.DataGridView1.Columns.Add(Me.TEST_UNIT)
        Me.TestFee.Name = "TestFee"
        Me.TestFee.HeaderText = "Test Fee"
        Me.DataGridView1.Columns.Add(Me.TestFee)
        Me.TestDescription.Name = "TestDescription"
        Me.TestDescription.HeaderText = "Test Description"
        Me.DataGridView1.Columns.Add(Me.TestDescription)
        Me.NormalRange.Name = "NormalRange"
        Me.NormalRange.HeaderText = "Normal Range"
        Me.DataGridView1.Columns.Add(Me.NormalRange)
        Me.AvailableDays.Name = "AvailableDays"
        Me.AvailableDays.HeaderText = "Available Days"
        Me.DataGridView1.Columns.Add(Me.AvailableDays)
        Me.MaxTestPerDay.Name = "MaxTestPerDay"
        Me.MaxTestPerDay.HeaderText = "Max Test Per Day"
        Me.DataGridView1.Columns.Add(Me.MaxTestPerDay)
        Me.TestReports.Name = "TestReports"
        Me.TestReports.HeaderText = "Test Reports"
        Me.DataGridView1.Columns.Add(Me.TestReports)
        Me.TEST_SUNDAY_MAX.Name = "TEST_SUNDAY_MAX"
        Me.TEST_SUNDAY_MAX.HeaderText = "TEST SUNDAY MAX"
        Me.DataGridView1.Columns.Add(Me.TEST_SUNDAY_MAX)
        Me.TEST_MONDAY_MAX.Name = "TEST_MONDAY_MAX"
        Me.TEST_MONDAY_MAX.HeaderText = "TEST MONDAY MAX"
        Me.DataGridView1.Columns.Add(Me.TEST_MONDAY_MAX)
        Me.TEST_TUESDAY_MAX.Name = "TEST_TUESDAY_MAX"
        Me.TEST_TUESDAY_MAX.HeaderText = "TEST TUESDAY MAX"
        Me.DataGridView1.Columns.Add(Me.TEST_TUESDAY_MAX)
        Me.TEST_WEDNESDAY_MAX.Name = "TEST_WEDNESDAY_MAX"
        Me.TEST_WEDNESDAY_MAX.HeaderText = "TEST WEDNESDAY MAX"
        Me.DataGridView1.Columns.Add(Me.TEST_WEDNESDAY_MAX)
        Me.TEST_THURSDAY_MAX.Name = "TEST_THURSDAY_MAX"
        Me.TEST_THURSDAY_MAX.HeaderText = "TEST THURSDAY MAX"
        Me.DataGridView1.Columns.Add(Me.TEST_THURSDAY_MAX)
        Me.TEST_FRIDAY_MAX.Name = "TEST_FRIDAY_MAX"
        Me.TEST_FRIDAY_MAX.HeaderText = "TEST FRIDAY MAX"
        Me.DataGridView1.Columns.Add(Me.TEST_FRIDAY_MAX)
        Me.TEST_SATURDAY_MAX.Name = "TEST_SATURDAY_MAX"
        Me.TEST_SATURDAY_MAX.HeaderText = "TEST SATURDAY MAX"
        Me.DataGridView1.Columns.Add(Me.TEST_SATURDAY_MAX)
        Me.TEST_MACHINE_1_EN.Name = "TEST_MACHINE_1_EN"
        Me.DataGridView1.Columns.Add(Me.TEST_MACHINE_1_EN)
        Me.TestDisplayOrder.Name = "TestDisplayOrder"
        Me.TestDisplayOrder.HeaderText = "Test Display Order"
        Me.DataGridView1.Columns.Add(Me.TestDisplayOrder)
        Me.TestDepartments.Name = "TestDepartments"
        Me.TestDepartments.HeaderText = "Test Departments"
        Me.DataGridView1.Columns.Add(Me.TestDepartments)
        Me.TestResultRoundTo.Name = "TestResultRoundTo"
        Me.TestResultRoundTo.HeaderText = "Test Result Round To"
        Me.DataGridView1.Columns.Add(Me.TestResultRoundTo)
        Me.TEST_FINDINGS.Name = "TEST_FINDINGS"
        Me.TEST_FINDINGS.HeaderText = "TEST FINDINGS"
        Me.DataGridView1.Columns.Add(Me.TEST_FINDINGS)
        Me.TEST_MIN_VALUE.Name = "TEST_MIN_VALUE"
        Me.TEST_MIN_VALUE.HeaderText = "TEST MIN VALUE"
        Me.DataGridView1.Columns.Add(Me.TEST_MIN_VALUE)
        Me.TEST_MAX_VALUE.Name = "TEST_MAX_VALUE"
        Me.TEST_MAX_VALUE.HeaderText = "TEST MAX VALUE"
        Me.DataGridView1.Columns.Add(Me.TEST_MAX_VALUE)
        Me.TEST_MIN_VALUE_FEMALE.Name = "TEST_MIN_VALUE_FEMALE"
        Me.TEST_MIN_VALUE_FEMALE.HeaderText = "TEST MIN VALUE FEMALE"
        Me.DataGridView1.Columns.Add(Me.TEST_MIN_VALUE_FEMALE)
        Me.TEST_MAX_VALUE_FEMALE.Name = "TEST_MAX_VALUE_FEMALE"
        Me.TEST_MAX_VALUE_FEMALE.HeaderText = "TEST MAX VALUE FEMALE"
        Me.DataGridView1.Columns.Add(Me.TEST_MAX_VALUE_FEMALE)
        Me.TEST_MIN_VALUE_CHILD.Name = "TEST_MIN_VALUE_CHILD"
        Me.TEST_MIN_VALUE_CHILD.HeaderText = "TEST MIN VALUE CHILD"
        Me.DataGridView1.Columns.Add(Me.TEST_MIN_VALUE_CHILD)
        Me.TEST_MAX_VALUE_CHILD.Name = "TEST_MAX_VALUE_CHILD"
        Me.TEST_MAX_VALUE_CHILD.HeaderText = "TEST MAX VALUE CHILD"
        Me.DataGridView1.Columns.Add(Me.TEST_MAX_VALUE_CHILD)
        Me.ResultMultiplyBy.Name = "ResultMultiplyBy"
        Me.ResultMultiplyBy.HeaderText = "Result Multiply By"
        Me.DataGridView1.Columns.Add(Me.ResultMultiplyBy)
        Me.SingleTo2Digit.Name = "SingleTo2Digit"
        Me.DataGridView1.Columns.Add(Me.SingleTo2Digit)
        Me.ReportFormatFileName.Name = "ReportFormatFileName"
        Me.ReportFormatFileName.HeaderText = "Report Format File Name"
        Me.DataGridView1.Columns.Add(Me.ReportFormatFileName)
        Me.NumberofSpace.Name = "NumberofSpace"
        Me.NumberofSpace.HeaderText = "Numberof Space"
        Me.DataGridView1.Columns.Add(Me.NumberofSpace)
        Me.ShowComma.Name = "ShowComma"
        Me.DataGridView1.Columns.Add(Me.ShowComma)
        Me.Methodology.Name = "Methodology"
        Me.Methodology.HeaderText = "Methodology"
        Me.DataGridView1.Columns.Add(Me.Methodology)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_TestSetup"
        Me.Text = "Test Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
