Partial Class PMS_ServiceSetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewOffDays As System.Windows.Forms.DataGridView
    Friend WithEvents OffDayDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OffDayReason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonAddHolyday As System.Windows.Forms.Button
    Friend WithEvents TextBoxOffDayReason As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerOffDayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxBarcodeNames As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SelectITem As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TestCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TEST_DEPARTMENTS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxBarCodeGroup As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxServiceRoom As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxIrregularService As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxServiceGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSpecimen As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTests As System.Windows.Forms.TextBox
    Friend WithEvents ButtonTestList As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxReportAfterDays As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxShowInMobileApp As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxServiceSubGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ServiceCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceSubGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceFee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServicePreparation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceTestRange As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceAvailableDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Active As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceMaxLimitPerDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceDepartments As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BarCodeNames As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BarCodeGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceRoom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IrregularService As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Specimen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tests As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportAfterDays As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShowInMobileApp As System.Windows.Forms.DataGridViewCheckBoxColumn

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBoxPreperation = New System.Windows.Forms.TextBox()
        Me.TextBoxTestTitle = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ComboBoxTestType = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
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
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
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
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxTestRange = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxRF = New System.Windows.Forms.TextBox()
        Me.CheckBoxServiceStatus = New System.Windows.Forms.CheckBox()
        Me.ItemSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodePreparation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NamePreparation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescriptionPreparation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.DepartmentSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DepartmentCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewOffDays = New System.Windows.Forms.DataGridView()
        Me.OffDayDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OffDayReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonAddHolyday = New System.Windows.Forms.Button()
        Me.TextBoxOffDayReason = New System.Windows.Forms.TextBox()
        Me.DateTimePickerOffDayDate = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxBarcodeNames = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SelectITem = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TestCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TEST_DEPARTMENTS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TestDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxBarCodeGroup = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxServiceRoom = New System.Windows.Forms.TextBox()
        Me.CheckBoxIrregularService = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxServiceGroup = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxSpecimen = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxTests = New System.Windows.Forms.TextBox()
        Me.ButtonTestList = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxReportAfterDays = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxShowInMobileApp = New System.Windows.Forms.CheckBox()
        Me.ComboBoxServiceSubGroup = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ServiceCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceSubGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServicePreparation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceTestRange = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceAvailableDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Active = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceMaxLimitPerDay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceDepartments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BarCodeNames = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BarCodeGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceRoom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IrregularService = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Specimen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tests = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportAfterDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShowInMobileApp = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.TextBoxPreperation.Name = "TextBoxPreperation"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPreperation)
        Me.TextBoxTestTitle.Name = "TextBoxTestTitle"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestTitle)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.btnSave)
        Me.ComboBoxTestType.Name = "ComboBoxTestType"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxTestType)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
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
        Me.GroupBoxSearch.Text = "Group Box Search"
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
        Me.DataGridView3.Name = "DataGridView3"
        Me.LayoutPanel.Controls.Add(Me.DataGridView3)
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
        Me.GroupBox1.Text = "Group Box1"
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
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.TextBoxTestRange.Name = "TextBoxTestRange"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTestRange)
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxRF.Name = "TextBoxRF"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRF)
        Me.CheckBoxServiceStatus.Name = "CheckBoxServiceStatus"
        Me.CheckBoxServiceStatus.Text = "Service Status"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxServiceStatus)
        Me.ItemSelect.Name = "ItemSelect"
        Me.ItemSelect.HeaderText = "Item Select"
        Me.DataGridView2.Columns.Add(Me.ItemSelect)
        Me.CodePreparation.Name = "CodePreparation"
        Me.CodePreparation.HeaderText = "Code Preparation"
        Me.DataGridView2.Columns.Add(Me.CodePreparation)
        Me.NamePreparation.Name = "NamePreparation"
        Me.NamePreparation.HeaderText = "Name Preparation"
        Me.DataGridView2.Columns.Add(Me.NamePreparation)
        Me.DescriptionPreparation.Name = "DescriptionPreparation"
        Me.DescriptionPreparation.HeaderText = "Description Preparation"
        Me.DataGridView2.Columns.Add(Me.DescriptionPreparation)
        Me.DataGridView4.Name = "DataGridView4"
        Me.LayoutPanel.Controls.Add(Me.DataGridView4)
        Me.DepartmentSelect.Name = "DepartmentSelect"
        Me.DepartmentSelect.HeaderText = "Department Select"
        Me.DataGridView4.Columns.Add(Me.DepartmentSelect)
        Me.DepartmentCode.Name = "DepartmentCode"
        Me.DepartmentCode.HeaderText = "Department Code"
        Me.DataGridView4.Columns.Add(Me.DepartmentCode)
        Me.DepartmentName.Name = "DepartmentName"
        Me.DepartmentName.HeaderText = "Department Name"
        Me.DataGridView4.Columns.Add(Me.DepartmentName)
        Me.DepartmentDescription.Name = "DepartmentDescription"
        Me.DepartmentDescription.HeaderText = "Department Description"
        Me.DataGridView4.Columns.Add(Me.DepartmentDescription)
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
        Me.DataGridViewOffDays.Name = "DataGridViewOffDays"
        Me.LayoutPanel.Controls.Add(Me.DataGridViewOffDays)
        Me.OffDayDate.Name = "OffDayDate"
        Me.OffDayDate.HeaderText = "Off Day Date"
        Me.DataGridViewOffDays.Columns.Add(Me.OffDayDate)
        Me.OffDayReason.Name = "OffDayReason"
        Me.OffDayReason.HeaderText = "Off Day Reason"
        Me.DataGridViewOffDays.Columns.Add(Me.OffDayReason)
        Me.ButtonAddHolyday.Name = "ButtonAddHolyday"
        Me.ButtonAddHolyday.Text = "Add Holyday"
        Me.LayoutPanel.Controls.Add(Me.ButtonAddHolyday)
        Me.TextBoxOffDayReason.Name = "TextBoxOffDayReason"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOffDayReason)
        Me.DateTimePickerOffDayDate.Name = "DateTimePickerOffDayDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerOffDayDate)
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data Grid View Text Box Column24"
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.TextBoxBarcodeNames.Name = "TextBoxBarcodeNames"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBarcodeNames)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.SelectITem.Name = "SelectITem"
        Me.SelectITem.HeaderText = "Select ITem"
        Me.DataGridView3.Columns.Add(Me.SelectITem)
        Me.TestCode.Name = "TestCode"
        Me.TestCode.HeaderText = "Test Code"
        Me.DataGridView3.Columns.Add(Me.TestCode)
        Me.TestTitle.Name = "TestTitle"
        Me.TestTitle.HeaderText = "Test Title"
        Me.DataGridView3.Columns.Add(Me.TestTitle)
        Me.TEST_NAME.Name = "TEST_NAME"
        Me.TEST_NAME.HeaderText = "TEST NAME"
        Me.DataGridView3.Columns.Add(Me.TEST_NAME)
        Me.TestType.Name = "TestType"
        Me.TestType.HeaderText = "Test Type"
        Me.DataGridView3.Columns.Add(Me.TestType)
        Me.TEST_DEPARTMENTS.Name = "TEST_DEPARTMENTS"
        Me.TEST_DEPARTMENTS.HeaderText = "TEST DEPARTMENTS"
        Me.DataGridView3.Columns.Add(Me.TEST_DEPARTMENTS)
        Me.TestDescription.Name = "TestDescription"
        Me.TestDescription.HeaderText = "Test Description"
        Me.DataGridView3.Columns.Add(Me.TestDescription)
        Me.ComboBoxBarCodeGroup.Name = "ComboBoxBarCodeGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBarCodeGroup)
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Grid View Text Box Column25"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Data Grid View Text Box Column26"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Data Grid View Text Box Column27"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Data Grid View Text Box Column28"
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.TextBoxServiceRoom.Name = "TextBoxServiceRoom"
        Me.LayoutPanel.Controls.Add(Me.TextBoxServiceRoom)
        Me.CheckBoxIrregularService.Name = "CheckBoxIrregularService"
        Me.CheckBoxIrregularService.Text = "Irregular Service"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxIrregularService)
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Data Grid View Text Box Column29"
        Me.ComboBoxServiceGroup.Name = "ComboBoxServiceGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxServiceGroup)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.TextBoxSpecimen.Name = "TextBoxSpecimen"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSpecimen)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.TextBoxTests.Name = "TextBoxTests"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTests)
        Me.ButtonTestList.Name = "ButtonTestList"
        Me.ButtonTestList.Text = "Test List"
        Me.LayoutPanel.Controls.Add(Me.ButtonTestList)
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Data Grid View Text Box Column30"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Data Grid View Text Box Column31"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Data Grid View Text Box Column32"
        Me.ComboBoxReportAfterDays.Name = "ComboBoxReportAfterDays"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxReportAfterDays)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Data Grid View Text Box Column33"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.HeaderText = "Data Grid View Text Box Column34"
        Me.CheckBoxShowInMobileApp.Name = "CheckBoxShowInMobileApp"
        Me.CheckBoxShowInMobileApp.Text = "Show In Mobile App"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowInMobileApp)
        Me.ComboBoxServiceSubGroup.Name = "ComboBoxServiceSubGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxServiceSubGroup)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.ServiceCode.Name = "ServiceCode"
        Me.ServiceCode.HeaderText = "Service Code"
        Me.DataGridView1.Columns.Add(Me.ServiceCode)
        Me.ServiceTitle.Name = "ServiceTitle"
        Me.ServiceTitle.HeaderText = "Service Title"
        Me.DataGridView1.Columns.Add(Me.ServiceTitle)
        Me.ServiceName.Name = "ServiceName"
        Me.ServiceName.HeaderText = "Service Name"
        Me.DataGridView1.Columns.Add(Me.ServiceName)
        Me.ServiceType.Name = "ServiceType"
        Me.ServiceType.HeaderText = "Service Type"
        Me.DataGridView1.Columns.Add(Me.ServiceType)
        Me.ServiceGroup.Name = "ServiceGroup"
        Me.ServiceGroup.HeaderText = "Service Group"
        Me.DataGridView1.Columns.Add(Me.ServiceGroup)
        Me.ServiceSubGroup.Name = "ServiceSubGroup"
        Me.ServiceSubGroup.HeaderText = "Service Sub Group"
        Me.DataGridView1.Columns.Add(Me.ServiceSubGroup)
        Me.ServiceFee.Name = "ServiceFee"
        Me.ServiceFee.HeaderText = "Service Fee"
        Me.DataGridView1.Columns.Add(Me.ServiceFee)
        Me.RF.Name = "RF"
        Me.RF.HeaderText = "RF"
        Me.DataGridView1.Columns.Add(Me.RF)
        Me.ServicePreparation.Name = "ServicePreparation"
        Me.ServicePreparation.HeaderText = "Service Preparation"
        Me.DataGridView1.Columns.Add(Me.ServicePreparation)
        Me.ServiceTestRange.Name = "ServiceTestRange"
        Me.ServiceTestRange.HeaderText = "Service Test Range"
        Me.DataGridView1.Columns.Add(Me.ServiceTestRange)
        Me.ServiceAvailableDays.Name = "ServiceAvailableDays"
        Me.ServiceAvailableDays.HeaderText = "Service Available Days"
        Me.DataGridView1.Columns.Add(Me.ServiceAvailableDays)
        Me.Active.Name = "Active"
        Me.Active.HeaderText = "Active"
        Me.DataGridView1.Columns.Add(Me.Active)
        Me.ServiceMaxLimitPerDay.Name = "ServiceMaxLimitPerDay"
        Me.ServiceMaxLimitPerDay.HeaderText = "Service Max Limit Per Day"
        Me.DataGridView1.Columns.Add(Me.ServiceMaxLimitPerDay)
        Me.ServiceStatus.Name = "ServiceStatus"
        Me.ServiceStatus.HeaderText = "Service Status"
        Me.DataGridView1.Columns.Add(Me.ServiceStatus)
        Me.ServiceDepartments.Name = "ServiceDepartments"
        Me.ServiceDepartments.HeaderText = "Service Departments"
        Me.DataGridView1.Columns.Add(Me.ServiceDepartments)
        Me.BarCodeNames.Name = "BarCodeNames"
        Me.BarCodeNames.HeaderText = "Bar Code Names"
        Me.DataGridView1.Columns.Add(Me.BarCodeNames)
        Me.BarCodeGroup.Name = "BarCodeGroup"
        Me.BarCodeGroup.HeaderText = "Bar Code Group"
        Me.DataGridView1.Columns.Add(Me.BarCodeGroup)
        Me.ServiceRoom.Name = "ServiceRoom"
        Me.ServiceRoom.HeaderText = "Service Room"
        Me.DataGridView1.Columns.Add(Me.ServiceRoom)
        Me.IrregularService.Name = "IrregularService"
        Me.IrregularService.HeaderText = "Irregular Service"
        Me.DataGridView1.Columns.Add(Me.IrregularService)
        Me.Specimen.Name = "Specimen"
        Me.Specimen.HeaderText = "Specimen"
        Me.DataGridView1.Columns.Add(Me.Specimen)
        Me.Tests.Name = "Tests"
        Me.Tests.HeaderText = "Tests"
        Me.DataGridView1.Columns.Add(Me.Tests)
        Me.ReportAfterDays.Name = "ReportAfterDays"
        Me.ReportAfterDays.HeaderText = "Report After Days"
        Me.DataGridView1.Columns.Add(Me.ReportAfterDays)
        Me.ShowInMobileApp.Name = "ShowInMobileApp"
        Me.ShowInMobileApp.HeaderText = "Show In Mobile App"
        Me.DataGridView1.Columns.Add(Me.ShowInMobileApp)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "PMS_ServiceSetup"
        Me.Text = "Service Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
