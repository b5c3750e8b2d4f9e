Partial Class EmployeeData
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxSalaryGrade As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxEmployeeID As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerJoiningTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerJoiningDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelJoiningDate As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHRStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEmployeePosition As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDepartmentName As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCostCenter As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePickerOfficeTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerOfficeTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxEachAbsentForLateCome As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEachAbsentForEarlyLeave As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxLeaveFacilities As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxActive As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFriday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThursday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMonday As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSunday As System.Windows.Forms.CheckBox
    Friend WithEvents LabelEmployeeName As System.Windows.Forms.Label
    Friend WithEvents ButtonSaveDutyRoster As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJobID As System.Windows.Forms.ComboBox
    Friend WithEvents LabelJoiningDateMsg As System.Windows.Forms.Label
    Friend WithEvents LabelJobName As System.Windows.Forms.Label
    Friend WithEvents ComboBoxJobArea As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxSalaryGrade = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxEmployeeID = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePickerJoiningTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerJoiningDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelJoiningDate = New System.Windows.Forms.Label()
        Me.ComboBoxHRStatus = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBoxEmployeePosition = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDepartmentName = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCostCenter = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerOfficeTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DateTimePickerOfficeTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxEachAbsentForLateCome = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBoxEachAbsentForEarlyLeave = New System.Windows.Forms.ComboBox()
        Me.TextBoxLeaveFacilities = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CheckBoxSaturday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFriday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThursday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWednesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTuesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMonday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSunday = New System.Windows.Forms.CheckBox()
        Me.LabelEmployeeName = New System.Windows.Forms.Label()
        Me.ButtonSaveDutyRoster = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBoxJobID = New System.Windows.Forms.ComboBox()
        Me.LabelJoiningDateMsg = New System.Windows.Forms.Label()
        Me.LabelJobName = New System.Windows.Forms.Label()
        Me.ComboBoxJobArea = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxSectionName = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DateTimePickerLastIncreamentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxIncreamentAmount = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DateTimePickerNextIncreamentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxOTHour = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxGrossSalary = New System.Windows.Forms.TextBox()
        Me.ButtonEmployeeCard1 = New System.Windows.Forms.Button()
        Me.RadioButtonPage2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPage1 = New System.Windows.Forms.RadioButton()
        Me.PictureBoxMemberIDBarcode = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxEmployeeID = New System.Windows.Forms.TextBox()
        Me.ComboBoxJobDuration = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.DateTimePickerJobEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonOTList = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Sick = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Bereavement = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Paternity = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Maternity = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Earned = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Casual = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Other = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Unpaid = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Sabbatical = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBoxLA_Compensatory = New System.Windows.Forms.ComboBox()
        Me.ButtonShowAllActiveEmployee = New System.Windows.Forms.Button()
        Me.ButtonShowAllEmployee = New System.Windows.Forms.Button()
        Me.ButtonShowAllInactiveEmployee = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.ButtonShowAllNonEmployee = New System.Windows.Forms.Button()
        Me.LabelTotalMember = New System.Windows.Forms.Label()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.ComboBoxLine = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ButtonUpdateJobID = New System.Windows.Forms.Button()
        Me.ComboBoxNewJobID = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ComboBoxFilterHRStatus = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFilterLine = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFilterSection = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFilterDepartment = New System.Windows.Forms.ComboBox()
        Me.LabelChangleJobID = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.ComboBoxFilterJobID = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.ButtonLeaveAllocationForAll = New System.Windows.Forms.Button()
        Me.TextBoxRosterType = New System.Windows.Forms.TextBox()
        Me.DateTimePickerRosterDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelUnselectAll = New System.Windows.Forms.Label()
        Me.LabelSelectAl = New System.Windows.Forms.Label()
        Me.GroupBoxRoster = New System.Windows.Forms.GroupBox()
        Me.GroupBoxFilter = New System.Windows.Forms.GroupBox()
        Me.ButtonSalarySetup = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBoxFormat = New System.Windows.Forms.ComboBox()
        Me.ButtonSearchRoster = New System.Windows.Forms.Button()
        Me.Checked = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EmployeeID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Active = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OT = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.JoiningDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrossSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalaryGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HR_Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeePosition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Section = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Line = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobArea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BranchName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastIncreamentDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncreamentAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NextIncreamentDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerLunchTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerLunchTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ButtonUpdateLunchTime = New System.Windows.Forms.Button()
        Me.ButtonUpdateOT = New System.Windows.Forms.Button()
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.AutoSize = True
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(900, 200)
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.ComboBoxSalaryGrade.Name = "ComboBoxSalaryGrade"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSalaryGrade)
        Me.ComboBoxEmployeeID.Name = "ComboBoxEmployeeID"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxEmployeeID)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.DateTimePickerJoiningTime.Name = "DateTimePickerJoiningTime"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerJoiningTime)
        Me.DateTimePickerJoiningDate.Name = "DateTimePickerJoiningDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerJoiningDate)
        Me.LabelJoiningDate.Name = "LabelJoiningDate"
        Me.LabelJoiningDate.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelJoiningDate)
        Me.ComboBoxHRStatus.Name = "ComboBoxHRStatus"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxHRStatus)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.ComboBoxEmployeePosition.Name = "ComboBoxEmployeePosition"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxEmployeePosition)
        Me.ComboBoxDepartmentName.Name = "ComboBoxDepartmentName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxDepartmentName)
        Me.ComboBoxCostCenter.Name = "ComboBoxCostCenter"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxCostCenter)
        Me.DateTimePickerOfficeTimeFrom.Name = "DateTimePickerOfficeTimeFrom"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerOfficeTimeFrom)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.DateTimePickerOfficeTimeTo.Name = "DateTimePickerOfficeTimeTo"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerOfficeTimeTo)
        Me.ComboBoxEachAbsentForLateCome.Name = "ComboBoxEachAbsentForLateCome"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxEachAbsentForLateCome)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.ComboBoxEachAbsentForEarlyLeave.Name = "ComboBoxEachAbsentForEarlyLeave"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxEachAbsentForEarlyLeave)
        Me.TextBoxLeaveFacilities.Name = "TextBoxLeaveFacilities"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLeaveFacilities)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.AutoSize = True
        Me.CheckBoxActive.Text = "Active"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxActive)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.CheckBoxSaturday.Name = "CheckBoxSaturday"
        Me.CheckBoxSaturday.AutoSize = True
        Me.CheckBoxSaturday.Text = "Saturday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSaturday)
        Me.CheckBoxFriday.Name = "CheckBoxFriday"
        Me.CheckBoxFriday.AutoSize = True
        Me.CheckBoxFriday.Text = "Friday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxFriday)
        Me.CheckBoxThursday.Name = "CheckBoxThursday"
        Me.CheckBoxThursday.AutoSize = True
        Me.CheckBoxThursday.Text = "Thursday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxThursday)
        Me.CheckBoxWednesday.Name = "CheckBoxWednesday"
        Me.CheckBoxWednesday.AutoSize = True
        Me.CheckBoxWednesday.Text = "Wednesday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxWednesday)
        Me.CheckBoxTuesday.Name = "CheckBoxTuesday"
        Me.CheckBoxTuesday.AutoSize = True
        Me.CheckBoxTuesday.Text = "Tuesday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxTuesday)
        Me.CheckBoxMonday.Name = "CheckBoxMonday"
        Me.CheckBoxMonday.AutoSize = True
        Me.CheckBoxMonday.Text = "Monday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxMonday)
        Me.CheckBoxSunday.Name = "CheckBoxSunday"
        Me.CheckBoxSunday.AutoSize = True
        Me.CheckBoxSunday.Text = "Sunday"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSunday)
        Me.LabelEmployeeName.Name = "LabelEmployeeName"
        Me.LabelEmployeeName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelEmployeeName)
        Me.ButtonSaveDutyRoster.Name = "ButtonSaveDutyRoster"
        Me.ButtonSaveDutyRoster.AutoSize = True
        Me.ButtonSaveDutyRoster.Text = "SaveDutyRoster"
        Me.LayoutPanel.Controls.Add(Me.ButtonSaveDutyRoster)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.ComboBoxJobID.Name = "ComboBoxJobID"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxJobID)
        Me.LabelJoiningDateMsg.Name = "LabelJoiningDateMsg"
        Me.LabelJoiningDateMsg.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelJoiningDateMsg)
        Me.LabelJobName.Name = "LabelJobName"
        Me.LabelJobName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelJobName)
        Me.ComboBoxJobArea.Name = "ComboBoxJobArea"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxJobArea)
        Me.ComboBoxBranch.Name = "ComboBoxBranch"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBranch)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.ComboBoxSectionName.Name = "ComboBoxSectionName"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSectionName)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.DateTimePickerLastIncreamentDate.Name = "DateTimePickerLastIncreamentDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerLastIncreamentDate)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxIncreamentAmount.Name = "TextBoxIncreamentAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxIncreamentAmount)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.DateTimePickerNextIncreamentDate.Name = "DateTimePickerNextIncreamentDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerNextIncreamentDate)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.ComboBoxOTHour.Name = "ComboBoxOTHour"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxOTHour)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.TextBoxGrossSalary.Name = "TextBoxGrossSalary"
        Me.LayoutPanel.Controls.Add(Me.TextBoxGrossSalary)
        Me.ButtonEmployeeCard1.Name = "ButtonEmployeeCard1"
        Me.ButtonEmployeeCard1.AutoSize = True
        Me.ButtonEmployeeCard1.Text = "EmployeeCard1"
        Me.LayoutPanel.Controls.Add(Me.ButtonEmployeeCard1)
        Me.RadioButtonPage2.Name = "RadioButtonPage2"
        Me.RadioButtonPage2.AutoSize = True
        Me.RadioButtonPage2.Text = "Page2"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonPage2)
        Me.RadioButtonPage1.Name = "RadioButtonPage1"
        Me.RadioButtonPage1.AutoSize = True
        Me.RadioButtonPage1.Text = "Page1"
        Me.LayoutPanel.Controls.Add(Me.RadioButtonPage1)
        Me.PictureBoxMemberIDBarcode.Name = "PictureBoxMemberIDBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxMemberIDBarcode)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.TextBoxEmployeeID.Name = "TextBoxEmployeeID"
        Me.LayoutPanel.Controls.Add(Me.TextBoxEmployeeID)
        Me.ComboBoxJobDuration.Name = "ComboBoxJobDuration"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxJobDuration)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.DateTimePickerJobEndDate.Name = "DateTimePickerJobEndDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerJobEndDate)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.ButtonOTList.Name = "ButtonOTList"
        Me.ButtonOTList.AutoSize = True
        Me.ButtonOTList.Text = "OTList"
        Me.LayoutPanel.Controls.Add(Me.ButtonOTList)
        Me.GroupBox1.Name = "GroupBox1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.ComboBoxLA_Sick.Name = "ComboBoxLA_Sick"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Sick)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.ComboBoxLA_Bereavement.Name = "ComboBoxLA_Bereavement"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Bereavement)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.ComboBoxLA_Paternity.Name = "ComboBoxLA_Paternity"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Paternity)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.ComboBoxLA_Maternity.Name = "ComboBoxLA_Maternity"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Maternity)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.ComboBoxLA_Earned.Name = "ComboBoxLA_Earned"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Earned)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.ComboBoxLA_Casual.Name = "ComboBoxLA_Casual"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Casual)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.ComboBoxLA_Other.Name = "ComboBoxLA_Other"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Other)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.ComboBoxLA_Unpaid.Name = "ComboBoxLA_Unpaid"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Unpaid)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.ComboBoxLA_Sabbatical.Name = "ComboBoxLA_Sabbatical"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Sabbatical)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.ComboBoxLA_Compensatory.Name = "ComboBoxLA_Compensatory"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLA_Compensatory)
        Me.ButtonShowAllActiveEmployee.Name = "ButtonShowAllActiveEmployee"
        Me.ButtonShowAllActiveEmployee.AutoSize = True
        Me.ButtonShowAllActiveEmployee.Text = "ShowAllActiveEmployee"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowAllActiveEmployee)
        Me.ButtonShowAllEmployee.Name = "ButtonShowAllEmployee"
        Me.ButtonShowAllEmployee.AutoSize = True
        Me.ButtonShowAllEmployee.Text = "ShowAllEmployee"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowAllEmployee)
        Me.ButtonShowAllInactiveEmployee.Name = "ButtonShowAllInactiveEmployee"
        Me.ButtonShowAllInactiveEmployee.AutoSize = True
        Me.ButtonShowAllInactiveEmployee.Text = "ShowAllInactiveEmployee"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowAllInactiveEmployee)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNote)
        Me.ButtonShowAllNonEmployee.Name = "ButtonShowAllNonEmployee"
        Me.ButtonShowAllNonEmployee.AutoSize = True
        Me.ButtonShowAllNonEmployee.Text = "ShowAllNonEmployee"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowAllNonEmployee)
        Me.LabelTotalMember.Name = "LabelTotalMember"
        Me.LabelTotalMember.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotalMember)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelTotal)
        Me.ComboBoxLine.Name = "ComboBoxLine"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLine)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label43)
        Me.ButtonUpdateJobID.Name = "ButtonUpdateJobID"
        Me.ButtonUpdateJobID.AutoSize = True
        Me.ButtonUpdateJobID.Text = "UpdateJobID"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdateJobID)
        Me.ComboBoxNewJobID.Name = "ComboBoxNewJobID"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxNewJobID)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label44)
        Me.ComboBoxFilterHRStatus.Name = "ComboBoxFilterHRStatus"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFilterHRStatus)
        Me.ComboBoxFilterLine.Name = "ComboBoxFilterLine"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFilterLine)
        Me.ComboBoxFilterSection.Name = "ComboBoxFilterSection"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFilterSection)
        Me.ComboBoxFilterDepartment.Name = "ComboBoxFilterDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFilterDepartment)
        Me.LabelChangleJobID.Name = "LabelChangleJobID"
        Me.LabelChangleJobID.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelChangleJobID)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label49)
        Me.ComboBoxFilterJobID.Name = "ComboBoxFilterJobID"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFilterJobID)
        Me.Label46.Name = "Label46"
        Me.Label46.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label46)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label47)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label48)
        Me.Label50.Name = "Label50"
        Me.Label50.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label50)
        Me.ButtonLeaveAllocationForAll.Name = "ButtonLeaveAllocationForAll"
        Me.ButtonLeaveAllocationForAll.AutoSize = True
        Me.ButtonLeaveAllocationForAll.Text = "LeaveAllocationForAll"
        Me.LayoutPanel.Controls.Add(Me.ButtonLeaveAllocationForAll)
        Me.TextBoxRosterType.Name = "TextBoxRosterType"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRosterType)
        Me.DateTimePickerRosterDate.Name = "DateTimePickerRosterDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerRosterDate)
        Me.LabelUnselectAll.Name = "LabelUnselectAll"
        Me.LabelUnselectAll.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUnselectAll)
        Me.LabelSelectAl.Name = "LabelSelectAl"
        Me.LabelSelectAl.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSelectAl)
        Me.GroupBoxRoster.Name = "GroupBoxRoster"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxRoster)
        Me.GroupBoxFilter.Name = "GroupBoxFilter"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxFilter)
        Me.ButtonSalarySetup.Name = "ButtonSalarySetup"
        Me.ButtonSalarySetup.AutoSize = True
        Me.ButtonSalarySetup.Text = "SalarySetup"
        Me.LayoutPanel.Controls.Add(Me.ButtonSalarySetup)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.ComboBoxFormat.Name = "ComboBoxFormat"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFormat)
        Me.ButtonSearchRoster.Name = "ButtonSearchRoster"
        Me.ButtonSearchRoster.AutoSize = True
        Me.ButtonSearchRoster.Text = "SearchRoster"
        Me.LayoutPanel.Controls.Add(Me.ButtonSearchRoster)
        Me.Checked.Name = "Checked"
        Me.Checked.HeaderText = "Checked"
        Me.DataGridView1.Columns.Add(Me.Checked)
        Me.EmployeeID.Name = "EmployeeID"
        Me.EmployeeID.HeaderText = "EmployeeID"
        Me.DataGridView1.Columns.Add(Me.EmployeeID)
        Me.Active.Name = "Active"
        Me.Active.HeaderText = "Active"
        Me.DataGridView1.Columns.Add(Me.Active)
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.HeaderText = "EmployeeName"
        Me.DataGridView1.Columns.Add(Me.EmployeeName)
        Me.JobID.Name = "JobID"
        Me.JobID.HeaderText = "JobID"
        Me.DataGridView1.Columns.Add(Me.JobID)
        Me.OT.Name = "OT"
        Me.OT.HeaderText = "OT"
        Me.DataGridView1.Columns.Add(Me.OT)
        Me.JoiningDateTime.Name = "JoiningDateTime"
        Me.JoiningDateTime.HeaderText = "JoiningDateTime"
        Me.DataGridView1.Columns.Add(Me.JoiningDateTime)
        Me.GrossSalary.Name = "GrossSalary"
        Me.GrossSalary.HeaderText = "GrossSalary"
        Me.DataGridView1.Columns.Add(Me.GrossSalary)
        Me.SalaryGrade.Name = "SalaryGrade"
        Me.SalaryGrade.HeaderText = "SalaryGrade"
        Me.DataGridView1.Columns.Add(Me.SalaryGrade)
        Me.HR_Status.Name = "HR_Status"
        Me.HR_Status.HeaderText = "HR_Status"
        Me.DataGridView1.Columns.Add(Me.HR_Status)
        Me.EmployeePosition.Name = "EmployeePosition"
        Me.EmployeePosition.HeaderText = "EmployeePosition"
        Me.DataGridView1.Columns.Add(Me.EmployeePosition)
        Me.Department.Name = "Department"
        Me.Department.HeaderText = "Department"
        Me.DataGridView1.Columns.Add(Me.Department)
        Me.Section.Name = "Section"
        Me.Section.HeaderText = "Section"
        Me.DataGridView1.Columns.Add(Me.Section)
        Me.Line.Name = "Line"
        Me.Line.HeaderText = "Line"
        Me.DataGridView1.Columns.Add(Me.Line)
        Me.JobArea.Name = "JobArea"
        Me.JobArea.HeaderText = "JobArea"
        Me.DataGridView1.Columns.Add(Me.JobArea)
        Me.BranchName.Name = "BranchName"
        Me.BranchName.HeaderText = "BranchName"
        Me.DataGridView1.Columns.Add(Me.BranchName)
        Me.LastIncreamentDate.Name = "LastIncreamentDate"
        Me.LastIncreamentDate.HeaderText = "LastIncreamentDate"
        Me.DataGridView1.Columns.Add(Me.LastIncreamentDate)
        Me.IncreamentAmount.Name = "IncreamentAmount"
        Me.IncreamentAmount.HeaderText = "IncreamentAmount"
        Me.DataGridView1.Columns.Add(Me.IncreamentAmount)
        Me.NextIncreamentDate.Name = "NextIncreamentDate"
        Me.NextIncreamentDate.HeaderText = "NextIncreamentDate"
        Me.DataGridView1.Columns.Add(Me.NextIncreamentDate)
        Me.DateTimePickerLunchTimeTo.Name = "DateTimePickerLunchTimeTo"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerLunchTimeTo)
        Me.DateTimePickerLunchTimeFrom.Name = "DateTimePickerLunchTimeFrom"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerLunchTimeFrom)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.ButtonUpdateLunchTime.Name = "ButtonUpdateLunchTime"
        Me.ButtonUpdateLunchTime.AutoSize = True
        Me.ButtonUpdateLunchTime.Text = "UpdateLunchTime"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdateLunchTime)
        Me.ButtonUpdateOT.Name = "ButtonUpdateOT"
        Me.ButtonUpdateOT.AutoSize = True
        Me.ButtonUpdateOT.Text = "UpdateOT"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdateOT)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "EmployeeData"
        Me.Text = "EmployeeData"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
