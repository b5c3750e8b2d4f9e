Partial Class EmployeeSalarySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxEmployeeID As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxHonorium As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LabelOtherAllowance As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents LabelOtherDeduction As System.Windows.Forms.Label
    Friend WithEvents TextBoxBasicSalary As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHouseRent As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxConvAllowance As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMedicalAllowance As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDearnessAllowance As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPFContribution As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPPay As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxArrear As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOtherAllowance As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAIT As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTax As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAbsentFineRate As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPFContributionBoth As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxWellfareFund As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxGroupInsurance As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOtherDeduction As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxEmployeeID = New System.Windows.Forms.ComboBox()
        Me.TextBoxHonorium = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelOtherAllowance = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LabelOtherDeduction = New System.Windows.Forms.Label()
        Me.TextBoxBasicSalary = New System.Windows.Forms.TextBox()
        Me.TextBoxHouseRent = New System.Windows.Forms.TextBox()
        Me.TextBoxConvAllowance = New System.Windows.Forms.TextBox()
        Me.TextBoxMedicalAllowance = New System.Windows.Forms.TextBox()
        Me.TextBoxDearnessAllowance = New System.Windows.Forms.TextBox()
        Me.TextBoxPFContribution = New System.Windows.Forms.TextBox()
        Me.TextBoxPPay = New System.Windows.Forms.TextBox()
        Me.TextBoxArrear = New System.Windows.Forms.TextBox()
        Me.TextBoxOtherAllowance = New System.Windows.Forms.TextBox()
        Me.TextBoxAIT = New System.Windows.Forms.TextBox()
        Me.TextBoxTax = New System.Windows.Forms.TextBox()
        Me.TextBoxAbsentFineRate = New System.Windows.Forms.TextBox()
        Me.TextBoxPFContributionBoth = New System.Windows.Forms.TextBox()
        Me.TextBoxWellfareFund = New System.Windows.Forms.TextBox()
        Me.TextBoxGroupInsurance = New System.Windows.Forms.TextBox()
        Me.TextBoxOtherDeduction = New System.Windows.Forms.TextBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New DataGridViewTextBoxColumn()
        Me.TextBoxEntertainmentAllowance = New TextBox()
        Me.Label26 = New Label()
        Me.TextBoxTravelAllowance = New TextBox()
        Me.Label27 = New Label()
        Me.TextBoxFestivalBonus = New TextBox()
        Me.Label28 = New Label()
        Me.GroupBox1 = New GroupBox()
        Me.GroupBox2 = New GroupBox()
        Me.LabelOtherAllowance5 = New Label()
        Me.TextBoxOtherAllowance5 = New TextBox()
        Me.LabelOtherAllowance4 = New Label()
        Me.TextBoxOtherAllowance4 = New TextBox()
        Me.LabelOtherAllowance3 = New Label()
        Me.TextBoxOtherAllowance3 = New TextBox()
        Me.LabelOtherAllowance2 = New Label()
        Me.TextBoxOtherAllowance2 = New TextBox()
        Me.LabelOtherDeduction5 = New Label()
        Me.TextBoxOtherDeduction5 = New TextBox()
        Me.LabelOtherDeduction4 = New Label()
        Me.TextBoxOtherDeduction4 = New TextBox()
        Me.LabelOtherDeduction3 = New Label()
        Me.TextBoxOtherDeduction3 = New TextBox()
        Me.LabelOtherDeduction2 = New Label()
        Me.TextBoxOtherDeduction2 = New TextBox()
        Me.Label2 = New Label()
        Me.TextBoxGrossSalary = New TextBox()
        Me.Label12 = New Label()
        Me.LabelOtherAllowance10 = New Label()
        Me.TextBoxOtherAllowance10 = New TextBox()
        Me.LabelOtherAllowance9 = New Label()
        Me.TextBoxOtherAllowance9 = New TextBox()
        Me.LabelOtherAllowance8 = New Label()
        Me.TextBoxOtherAllowance8 = New TextBox()
        Me.LabelOtherAllowance7 = New Label()
        Me.TextBoxOtherAllowance7 = New TextBox()
        Me.LabelOtherAllowance6 = New Label()
        Me.TextBoxOtherAllowance6 = New TextBox()
        Me.LabelOtherDeduction10 = New Label()
        Me.TextBoxOtherDeduction10 = New TextBox()
        Me.LabelOtherDeduction9 = New Label()
        Me.TextBoxOtherDeduction9 = New TextBox()
        Me.LabelOtherDeduction8 = New Label()
        Me.TextBoxOtherDeduction8 = New TextBox()
        Me.LabelOtherDeduction7 = New Label()
        Me.TextBoxOtherDeduction7 = New TextBox()
        Me.TextBoxOtherDeduction6 = New TextBox()
        Me.LabelOtherDeduction6 = New Label()
        Me.Label17 = New Label()
        Me.LabelOtherAllowance15 = New Label()
        Me.TextBoxExtraOTRate = New TextBox()
        Me.LabelOtherAllowance14 = New Label()
        Me.TextBoxOTRate = New TextBox()
        Me.LabelOtherAllowance11 = New Label()
        Me.TextBoxOtherAllowance11 = New TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxFoodAllowance = New System.Windows.Forms.TextBox()
        Me.LabelEmployeeName = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxGrossSalaryEntry = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBoxAutoCalculation = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxAdvance = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxNoWorkRate = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxAttendanceBonus = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxHolidayDutyRate = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxWeekendDutyRate = New System.Windows.Forms.TextBox()
        Me.TextBoxLeaveRate = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxGainSalary = New TextBox()
        Me.TextBoxProductionRate = New TextBox()
        Me.Label35 = New Label()
        Me.TextBoxShiftAllowance = New TextBox()
        Me.Label36 = New Label()
        Me.Label37 = New Label()
        Me.Label39 = New Label()
        Me.TextBoxLossTimeOTRate = New System.Windows.Forms.TextBox()
        Me.TextBoxProductionBonus = New TextBox()
        Me.Label32 = New Label()
        Me.TextBoxLunchAllowance = New TextBox()
        Me.Label31 = New Label()
        Me.TextBoxTiffinAndNightAllowance = New TextBox()
        Me.Label42 = New Label()
        Me.TextBoxLunchDeduction = New TextBox()
        Me.Label41 = New Label()
        Me.TextBoxWithoutPayLeaveDeduction = New TextBox()
        Me.Label40 = New Label()
        Me.TextBoxLossSalaryDeduction = New TextBox()
        Me.Label33 = New Label()
        Me.TextBoxStampDeduction = New TextBox()
        Me.DataGridViewTextBoxColumn48 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelSalaryAutoCalculationName = New System.Windows.Forms.Label()
        Me.LabelEmployeePosition = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonPositionWiseUpdate = New System.Windows.Forms.Button()
        Me.ButtonSetOTRateOnBasic = New System.Windows.Forms.Button()
        Me.ComboBoxEmployeePosition = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboBoxHRStatus = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ComboBoxAutoCalculationRule = New System.Windows.Forms.ComboBox()
        Me.ButtonHRStatusWiseInsert = New System.Windows.Forms.Button()
        Me.ButtonPositionWiseInsert = New System.Windows.Forms.Button()
        Me.CheckBoxNoAttendanceCount = New System.Windows.Forms.CheckBox()
        Me.EmployeeID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeePosition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HRStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Line = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JobID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OTRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GrossSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Honorium = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BasicSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HouseRent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MedicalAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConvAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FoodAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DearnessAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntertainmentAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TravelAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FestivalBonus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PFContribution = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PPay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Arrear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AttendanceBonus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeekendDutyRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HolidayDutyRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoWorkRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LeaveRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TiffinAndNightAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LunchAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShiftAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LossTimeOTRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductionBonus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GainSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherAllowance11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExtraOTRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Advance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AbsentFineRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PFContributionBoth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WellfareFund = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupInsurance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StampDeduction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LossSalaryDeduction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WithoutPayLeaveDeduction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LunchDeduction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherDeduction10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AutoCalculation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoAttendanceCount = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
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
        Me.ComboBoxEmployeeID.Name = "ComboBoxEmployeeID"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxEmployeeID)
        Me.TextBoxHonorium.Name = "TextBoxHonorium"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHonorium)
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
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
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.LabelOtherAllowance.Name = "LabelOtherAllowance"
        Me.LabelOtherAllowance.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.LabelOtherDeduction.Name = "LabelOtherDeduction"
        Me.LabelOtherDeduction.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction)
        Me.TextBoxBasicSalary.Name = "TextBoxBasicSalary"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBasicSalary)
        Me.TextBoxHouseRent.Name = "TextBoxHouseRent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHouseRent)
        Me.TextBoxConvAllowance.Name = "TextBoxConvAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxConvAllowance)
        Me.TextBoxMedicalAllowance.Name = "TextBoxMedicalAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMedicalAllowance)
        Me.TextBoxDearnessAllowance.Name = "TextBoxDearnessAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDearnessAllowance)
        Me.TextBoxPFContribution.Name = "TextBoxPFContribution"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPFContribution)
        Me.TextBoxPPay.Name = "TextBoxPPay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPPay)
        Me.TextBoxArrear.Name = "TextBoxArrear"
        Me.LayoutPanel.Controls.Add(Me.TextBoxArrear)
        Me.TextBoxOtherAllowance.Name = "TextBoxOtherAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance)
        Me.TextBoxAIT.Name = "TextBoxAIT"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAIT)
        Me.TextBoxTax.Name = "TextBoxTax"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTax)
        Me.TextBoxAbsentFineRate.Name = "TextBoxAbsentFineRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAbsentFineRate)
        Me.TextBoxPFContributionBoth.Name = "TextBoxPFContributionBoth"
        Me.LayoutPanel.Controls.Add(Me.TextBoxPFContributionBoth)
        Me.TextBoxWellfareFund.Name = "TextBoxWellfareFund"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWellfareFund)
        Me.TextBoxGroupInsurance.Name = "TextBoxGroupInsurance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxGroupInsurance)
        Me.TextBoxOtherDeduction.Name = "TextBoxOtherDeduction"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Text = "Save"
        Me.LayoutPanel.Controls.Add(Me.ButtonSave)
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
        Me.TextBoxEntertainmentAllowance.Name = "TextBoxEntertainmentAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxEntertainmentAllowance)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.TextBoxTravelAllowance.Name = "TextBoxTravelAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTravelAllowance)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.TextBoxFestivalBonus.Name = "TextBoxFestivalBonus"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFestivalBonus)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "1"
        Me.LayoutPanel.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "2"
        Me.LayoutPanel.Controls.Add(Me.GroupBox2)
        Me.LabelOtherAllowance5.Name = "LabelOtherAllowance5"
        Me.LabelOtherAllowance5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance5)
        Me.TextBoxOtherAllowance5.Name = "TextBoxOtherAllowance5"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance5)
        Me.LabelOtherAllowance4.Name = "LabelOtherAllowance4"
        Me.LabelOtherAllowance4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance4)
        Me.TextBoxOtherAllowance4.Name = "TextBoxOtherAllowance4"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance4)
        Me.LabelOtherAllowance3.Name = "LabelOtherAllowance3"
        Me.LabelOtherAllowance3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance3)
        Me.TextBoxOtherAllowance3.Name = "TextBoxOtherAllowance3"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance3)
        Me.LabelOtherAllowance2.Name = "LabelOtherAllowance2"
        Me.LabelOtherAllowance2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance2)
        Me.TextBoxOtherAllowance2.Name = "TextBoxOtherAllowance2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance2)
        Me.LabelOtherDeduction5.Name = "LabelOtherDeduction5"
        Me.LabelOtherDeduction5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction5)
        Me.TextBoxOtherDeduction5.Name = "TextBoxOtherDeduction5"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction5)
        Me.LabelOtherDeduction4.Name = "LabelOtherDeduction4"
        Me.LabelOtherDeduction4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction4)
        Me.TextBoxOtherDeduction4.Name = "TextBoxOtherDeduction4"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction4)
        Me.LabelOtherDeduction3.Name = "LabelOtherDeduction3"
        Me.LabelOtherDeduction3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction3)
        Me.TextBoxOtherDeduction3.Name = "TextBoxOtherDeduction3"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction3)
        Me.LabelOtherDeduction2.Name = "LabelOtherDeduction2"
        Me.LabelOtherDeduction2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction2)
        Me.TextBoxOtherDeduction2.Name = "TextBoxOtherDeduction2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction2)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.TextBoxGrossSalary.Name = "TextBoxGrossSalary"
        Me.LayoutPanel.Controls.Add(Me.TextBoxGrossSalary)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.LabelOtherAllowance10.Name = "LabelOtherAllowance10"
        Me.LabelOtherAllowance10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance10)
        Me.TextBoxOtherAllowance10.Name = "TextBoxOtherAllowance10"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance10)
        Me.LabelOtherAllowance9.Name = "LabelOtherAllowance9"
        Me.LabelOtherAllowance9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance9)
        Me.TextBoxOtherAllowance9.Name = "TextBoxOtherAllowance9"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance9)
        Me.LabelOtherAllowance8.Name = "LabelOtherAllowance8"
        Me.LabelOtherAllowance8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance8)
        Me.TextBoxOtherAllowance8.Name = "TextBoxOtherAllowance8"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance8)
        Me.LabelOtherAllowance7.Name = "LabelOtherAllowance7"
        Me.LabelOtherAllowance7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance7)
        Me.TextBoxOtherAllowance7.Name = "TextBoxOtherAllowance7"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance7)
        Me.LabelOtherAllowance6.Name = "LabelOtherAllowance6"
        Me.LabelOtherAllowance6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance6)
        Me.TextBoxOtherAllowance6.Name = "TextBoxOtherAllowance6"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance6)
        Me.LabelOtherDeduction10.Name = "LabelOtherDeduction10"
        Me.LabelOtherDeduction10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction10)
        Me.TextBoxOtherDeduction10.Name = "TextBoxOtherDeduction10"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction10)
        Me.LabelOtherDeduction9.Name = "LabelOtherDeduction9"
        Me.LabelOtherDeduction9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction9)
        Me.TextBoxOtherDeduction9.Name = "TextBoxOtherDeduction9"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction9)
        Me.LabelOtherDeduction8.Name = "LabelOtherDeduction8"
        Me.LabelOtherDeduction8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction8)
        Me.TextBoxOtherDeduction8.Name = "TextBoxOtherDeduction8"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction8)
        Me.LabelOtherDeduction7.Name = "LabelOtherDeduction7"
        Me.LabelOtherDeduction7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction7)
        Me.TextBoxOtherDeduction7.Name = "TextBoxOtherDeduction7"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction7)
        Me.TextBoxOtherDeduction6.Name = "TextBoxOtherDeduction6"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherDeduction6)
        Me.LabelOtherDeduction6.Name = "LabelOtherDeduction6"
        Me.LabelOtherDeduction6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherDeduction6)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.LabelOtherAllowance15.Name = "LabelOtherAllowance15"
        Me.LabelOtherAllowance15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance15)
        Me.TextBoxExtraOTRate.Name = "TextBoxExtraOTRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxExtraOTRate)
        Me.LabelOtherAllowance14.Name = "LabelOtherAllowance14"
        Me.LabelOtherAllowance14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance14)
        Me.TextBoxOTRate.Name = "TextBoxOTRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOTRate)
        Me.LabelOtherAllowance11.Name = "LabelOtherAllowance11"
        Me.LabelOtherAllowance11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOtherAllowance11)
        Me.TextBoxOtherAllowance11.Name = "TextBoxOtherAllowance11"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOtherAllowance11)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.TextBoxFoodAllowance.Name = "TextBoxFoodAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxFoodAllowance)
        Me.LabelEmployeeName.Name = "LabelEmployeeName"
        Me.LabelEmployeeName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelEmployeeName)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.TextBoxGrossSalaryEntry.Name = "TextBoxGrossSalaryEntry"
        Me.LayoutPanel.Controls.Add(Me.TextBoxGrossSalaryEntry)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.ComboBoxAutoCalculation.Name = "ComboBoxAutoCalculation"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAutoCalculation)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.TextBoxAdvance.Name = "TextBoxAdvance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAdvance)
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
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
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Data Grid View Text Box Column30"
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
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Data Grid View Text Box Column36"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Data Grid View Text Box Column37"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Data Grid View Text Box Column38"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Data Grid View Text Box Column39"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Data Grid View Text Box Column40"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Data Grid View Text Box Column41"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.HeaderText = "Data Grid View Text Box Column42"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Data Grid View Text Box Column43"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.HeaderText = "Data Grid View Text Box Column44"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.HeaderText = "Data Grid View Text Box Column45"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.HeaderText = "Data Grid View Text Box Column46"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.HeaderText = "Data Grid View Text Box Column47"
        Me.TextBoxNoWorkRate.Name = "TextBoxNoWorkRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxNoWorkRate)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.TextBoxAttendanceBonus.Name = "TextBoxAttendanceBonus"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAttendanceBonus)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.TextBoxHolidayDutyRate.Name = "TextBoxHolidayDutyRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHolidayDutyRate)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.TextBoxWeekendDutyRate.Name = "TextBoxWeekendDutyRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWeekendDutyRate)
        Me.TextBoxLeaveRate.Name = "TextBoxLeaveRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLeaveRate)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.TextBoxGainSalary.Name = "TextBoxGainSalary"
        Me.LayoutPanel.Controls.Add(Me.TextBoxGainSalary)
        Me.TextBoxProductionRate.Name = "TextBoxProductionRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductionRate)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.TextBoxShiftAllowance.Name = "TextBoxShiftAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxShiftAllowance)
        Me.Label36.Name = "Label36"
        Me.Label36.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label36)
        Me.Label37.Name = "Label37"
        Me.Label37.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label37)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.TextBoxLossTimeOTRate.Name = "TextBoxLossTimeOTRate"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLossTimeOTRate)
        Me.TextBoxProductionBonus.Name = "TextBoxProductionBonus"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductionBonus)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.TextBoxLunchAllowance.Name = "TextBoxLunchAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLunchAllowance)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.TextBoxTiffinAndNightAllowance.Name = "TextBoxTiffinAndNightAllowance"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTiffinAndNightAllowance)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label42)
        Me.TextBoxLunchDeduction.Name = "TextBoxLunchDeduction"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLunchDeduction)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.TextBoxWithoutPayLeaveDeduction.Name = "TextBoxWithoutPayLeaveDeduction"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWithoutPayLeaveDeduction)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.TextBoxLossSalaryDeduction.Name = "TextBoxLossSalaryDeduction"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLossSalaryDeduction)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.TextBoxStampDeduction.Name = "TextBoxStampDeduction"
        Me.LayoutPanel.Controls.Add(Me.TextBoxStampDeduction)
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.HeaderText = "Data Grid View Text Box Column48"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.HeaderText = "Data Grid View Text Box Column49"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.HeaderText = "Data Grid View Text Box Column50"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.HeaderText = "Data Grid View Text Box Column51"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.HeaderText = "Data Grid View Text Box Column52"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.HeaderText = "Data Grid View Text Box Column53"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.HeaderText = "Data Grid View Text Box Column54"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.HeaderText = "Data Grid View Text Box Column55"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.HeaderText = "Data Grid View Text Box Column56"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.HeaderText = "Data Grid View Text Box Column57"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.HeaderText = "Data Grid View Text Box Column58"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.HeaderText = "Data Grid View Text Box Column59"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.HeaderText = "Data Grid View Text Box Column60"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.HeaderText = "Data Grid View Text Box Column61"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.HeaderText = "Data Grid View Text Box Column62"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.HeaderText = "Data Grid View Text Box Column63"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.HeaderText = "Data Grid View Text Box Column64"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.HeaderText = "Data Grid View Text Box Column65"
        Me.LabelSalaryAutoCalculationName.Name = "LabelSalaryAutoCalculationName"
        Me.LabelSalaryAutoCalculationName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSalaryAutoCalculationName)
        Me.LabelEmployeePosition.Name = "LabelEmployeePosition"
        Me.LabelEmployeePosition.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelEmployeePosition)
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.HeaderText = "Data Grid View Text Box Column66"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.HeaderText = "Data Grid View Text Box Column67"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.HeaderText = "Data Grid View Text Box Column68"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.HeaderText = "Data Grid View Text Box Column69"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.HeaderText = "Data Grid View Text Box Column70"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.HeaderText = "Data Grid View Text Box Column71"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.HeaderText = "Data Grid View Text Box Column72"
        Me.ButtonPositionWiseUpdate.Name = "ButtonPositionWiseUpdate"
        Me.ButtonPositionWiseUpdate.Text = "Position Wise Update"
        Me.LayoutPanel.Controls.Add(Me.ButtonPositionWiseUpdate)
        Me.ButtonSetOTRateOnBasic.Name = "ButtonSetOTRateOnBasic"
        Me.ButtonSetOTRateOnBasic.Text = "Set OTRate On Basic"
        Me.LayoutPanel.Controls.Add(Me.ButtonSetOTRateOnBasic)
        Me.ComboBoxEmployeePosition.Name = "ComboBoxEmployeePosition"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxEmployeePosition)
        Me.Label38.Name = "Label38"
        Me.Label38.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label38)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label43)
        Me.ComboBoxHRStatus.Name = "ComboBoxHRStatus"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxHRStatus)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.ComboBoxAutoCalculationRule.Name = "ComboBoxAutoCalculationRule"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxAutoCalculationRule)
        Me.ButtonHRStatusWiseInsert.Name = "ButtonHRStatusWiseInsert"
        Me.ButtonHRStatusWiseInsert.Text = "HRStatus Wise Insert"
        Me.LayoutPanel.Controls.Add(Me.ButtonHRStatusWiseInsert)
        Me.ButtonPositionWiseInsert.Name = "ButtonPositionWiseInsert"
        Me.ButtonPositionWiseInsert.Text = "Position Wise Insert"
        Me.LayoutPanel.Controls.Add(Me.ButtonPositionWiseInsert)
        Me.CheckBoxNoAttendanceCount.Name = "CheckBoxNoAttendanceCount"
        Me.CheckBoxNoAttendanceCount.Text = "No Attendance Count"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxNoAttendanceCount)
        Me.EmployeeID.Name = "EmployeeID"
        Me.EmployeeID.HeaderText = "Employee ID"
        Me.DataGridView1.Columns.Add(Me.EmployeeID)
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.HeaderText = "Employee Name"
        Me.DataGridView1.Columns.Add(Me.EmployeeName)
        Me.EmployeePosition.Name = "EmployeePosition"
        Me.EmployeePosition.HeaderText = "Employee Position"
        Me.DataGridView1.Columns.Add(Me.EmployeePosition)
        Me.HRStatus.Name = "HRStatus"
        Me.HRStatus.HeaderText = "HRStatus"
        Me.DataGridView1.Columns.Add(Me.HRStatus)
        Me.DepartmentName.Name = "DepartmentName"
        Me.DepartmentName.HeaderText = "Department Name"
        Me.DataGridView1.Columns.Add(Me.DepartmentName)
        Me.SectionName.Name = "SectionName"
        Me.SectionName.HeaderText = "Section Name"
        Me.DataGridView1.Columns.Add(Me.SectionName)
        Me.Line.Name = "Line"
        Me.Line.HeaderText = "Line"
        Me.DataGridView1.Columns.Add(Me.Line)
        Me.JobID.Name = "JobID"
        Me.JobID.HeaderText = "Job ID"
        Me.DataGridView1.Columns.Add(Me.JobID)
        Me.OTRate.Name = "OTRate"
        Me.OTRate.HeaderText = "OTRate"
        Me.DataGridView1.Columns.Add(Me.OTRate)
        Me.GrossSalary.Name = "GrossSalary"
        Me.GrossSalary.HeaderText = "Gross Salary"
        Me.DataGridView1.Columns.Add(Me.GrossSalary)
        Me.Honorium.Name = "Honorium"
        Me.Honorium.HeaderText = "Honorium"
        Me.DataGridView1.Columns.Add(Me.Honorium)
        Me.BasicSalary.Name = "BasicSalary"
        Me.BasicSalary.HeaderText = "Basic Salary"
        Me.DataGridView1.Columns.Add(Me.BasicSalary)
        Me.HouseRent.Name = "HouseRent"
        Me.HouseRent.HeaderText = "House Rent"
        Me.DataGridView1.Columns.Add(Me.HouseRent)
        Me.MedicalAllowance.Name = "MedicalAllowance"
        Me.MedicalAllowance.HeaderText = "Medical Allowance"
        Me.DataGridView1.Columns.Add(Me.MedicalAllowance)
        Me.ConvAllowance.Name = "ConvAllowance"
        Me.ConvAllowance.HeaderText = "Conv Allowance"
        Me.DataGridView1.Columns.Add(Me.ConvAllowance)
        Me.FoodAllowance.Name = "FoodAllowance"
        Me.FoodAllowance.HeaderText = "Food Allowance"
        Me.DataGridView1.Columns.Add(Me.FoodAllowance)
        Me.DearnessAllowance.Name = "DearnessAllowance"
        Me.DearnessAllowance.HeaderText = "Dearness Allowance"
        Me.DataGridView1.Columns.Add(Me.DearnessAllowance)
        Me.EntertainmentAllowance.Name = "EntertainmentAllowance"
        Me.EntertainmentAllowance.HeaderText = "Entertainment Allowance"
        Me.DataGridView1.Columns.Add(Me.EntertainmentAllowance)
        Me.TravelAllowance.Name = "TravelAllowance"
        Me.TravelAllowance.HeaderText = "Travel Allowance"
        Me.DataGridView1.Columns.Add(Me.TravelAllowance)
        Me.FestivalBonus.Name = "FestivalBonus"
        Me.FestivalBonus.HeaderText = "Festival Bonus"
        Me.DataGridView1.Columns.Add(Me.FestivalBonus)
        Me.PFContribution.Name = "PFContribution"
        Me.PFContribution.HeaderText = "PFContribution"
        Me.DataGridView1.Columns.Add(Me.PFContribution)
        Me.PPay.Name = "PPay"
        Me.PPay.HeaderText = "PPay"
        Me.DataGridView1.Columns.Add(Me.PPay)
        Me.Arrear.Name = "Arrear"
        Me.Arrear.HeaderText = "Arrear"
        Me.DataGridView1.Columns.Add(Me.Arrear)
        Me.AttendanceBonus.Name = "AttendanceBonus"
        Me.AttendanceBonus.HeaderText = "Attendance Bonus"
        Me.DataGridView1.Columns.Add(Me.AttendanceBonus)
        Me.WeekendDutyRate.Name = "WeekendDutyRate"
        Me.WeekendDutyRate.HeaderText = "Weekend Duty Rate"
        Me.DataGridView1.Columns.Add(Me.WeekendDutyRate)
        Me.HolidayDutyRate.Name = "HolidayDutyRate"
        Me.HolidayDutyRate.HeaderText = "Holiday Duty Rate"
        Me.DataGridView1.Columns.Add(Me.HolidayDutyRate)
        Me.NoWorkRate.Name = "NoWorkRate"
        Me.NoWorkRate.HeaderText = "No Work Rate"
        Me.DataGridView1.Columns.Add(Me.NoWorkRate)
        Me.LeaveRate.Name = "LeaveRate"
        Me.LeaveRate.HeaderText = "Leave Rate"
        Me.DataGridView1.Columns.Add(Me.LeaveRate)
        Me.TiffinAndNightAllowance.Name = "TiffinAndNightAllowance"
        Me.TiffinAndNightAllowance.HeaderText = "Tiffin And Night Allowance"
        Me.DataGridView1.Columns.Add(Me.TiffinAndNightAllowance)
        Me.LunchAllowance.Name = "LunchAllowance"
        Me.LunchAllowance.HeaderText = "Lunch Allowance"
        Me.DataGridView1.Columns.Add(Me.LunchAllowance)
        Me.ShiftAllowance.Name = "ShiftAllowance"
        Me.ShiftAllowance.HeaderText = "Shift Allowance"
        Me.DataGridView1.Columns.Add(Me.ShiftAllowance)
        Me.LossTimeOTRate.Name = "LossTimeOTRate"
        Me.LossTimeOTRate.HeaderText = "Loss Time OTRate"
        Me.DataGridView1.Columns.Add(Me.LossTimeOTRate)
        Me.ProductionRate.Name = "ProductionRate"
        Me.ProductionRate.HeaderText = "Production Rate"
        Me.DataGridView1.Columns.Add(Me.ProductionRate)
        Me.ProductionBonus.Name = "ProductionBonus"
        Me.ProductionBonus.HeaderText = "Production Bonus"
        Me.DataGridView1.Columns.Add(Me.ProductionBonus)
        Me.GainSalary.Name = "GainSalary"
        Me.GainSalary.HeaderText = "Gain Salary"
        Me.DataGridView1.Columns.Add(Me.GainSalary)
        Me.OtherAllowance.Name = "OtherAllowance"
        Me.OtherAllowance.HeaderText = "Other Allowance"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance)
        Me.OtherAllowance2.Name = "OtherAllowance2"
        Me.OtherAllowance2.HeaderText = "Other Allowance2"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance2)
        Me.OtherAllowance3.Name = "OtherAllowance3"
        Me.OtherAllowance3.HeaderText = "Other Allowance3"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance3)
        Me.OtherAllowance4.Name = "OtherAllowance4"
        Me.OtherAllowance4.HeaderText = "Other Allowance4"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance4)
        Me.OtherAllowance5.Name = "OtherAllowance5"
        Me.OtherAllowance5.HeaderText = "Other Allowance5"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance5)
        Me.OtherAllowance6.Name = "OtherAllowance6"
        Me.OtherAllowance6.HeaderText = "Other Allowance6"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance6)
        Me.OtherAllowance7.Name = "OtherAllowance7"
        Me.OtherAllowance7.HeaderText = "Other Allowance7"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance7)
        Me.OtherAllowance8.Name = "OtherAllowance8"
        Me.OtherAllowance8.HeaderText = "Other Allowance8"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance8)
        Me.OtherAllowance9.Name = "OtherAllowance9"
        Me.OtherAllowance9.HeaderText = "Other Allowance9"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance9)
        Me.OtherAllowance10.Name = "OtherAllowance10"
        Me.OtherAllowance10.HeaderText = "Other Allowance10"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance10)
        Me.OtherAllowance11.Name = "OtherAllowance11"
        Me.OtherAllowance11.HeaderText = "Other Allowance11"
        Me.DataGridView1.Columns.Add(Me.OtherAllowance11)
        Me.ExtraOTRate.Name = "ExtraOTRate"
        Me.ExtraOTRate.HeaderText = "Extra OTRate"
        Me.DataGridView1.Columns.Add(Me.ExtraOTRate)
        Me.Advance.Name = "Advance"
        Me.Advance.HeaderText = "Advance"
        Me.DataGridView1.Columns.Add(Me.Advance)
        Me.AIT.Name = "AIT"
        Me.AIT.HeaderText = "AIT"
        Me.DataGridView1.Columns.Add(Me.AIT)
        Me.Tax.Name = "Tax"
        Me.Tax.HeaderText = "Tax"
        Me.DataGridView1.Columns.Add(Me.Tax)
        Me.AbsentFineRate.Name = "AbsentFineRate"
        Me.AbsentFineRate.HeaderText = "Absent Fine Rate"
        Me.DataGridView1.Columns.Add(Me.AbsentFineRate)
        Me.PFContributionBoth.Name = "PFContributionBoth"
        Me.PFContributionBoth.HeaderText = "PFContribution Both"
        Me.DataGridView1.Columns.Add(Me.PFContributionBoth)
        Me.WellfareFund.Name = "WellfareFund"
        Me.WellfareFund.HeaderText = "Wellfare Fund"
        Me.DataGridView1.Columns.Add(Me.WellfareFund)
        Me.GroupInsurance.Name = "GroupInsurance"
        Me.GroupInsurance.HeaderText = "Group Insurance"
        Me.DataGridView1.Columns.Add(Me.GroupInsurance)
        Me.StampDeduction.Name = "StampDeduction"
        Me.StampDeduction.HeaderText = "Stamp Deduction"
        Me.DataGridView1.Columns.Add(Me.StampDeduction)
        Me.LossSalaryDeduction.Name = "LossSalaryDeduction"
        Me.LossSalaryDeduction.HeaderText = "Loss Salary Deduction"
        Me.DataGridView1.Columns.Add(Me.LossSalaryDeduction)
        Me.WithoutPayLeaveDeduction.Name = "WithoutPayLeaveDeduction"
        Me.WithoutPayLeaveDeduction.HeaderText = "Without Pay Leave Deduction"
        Me.DataGridView1.Columns.Add(Me.WithoutPayLeaveDeduction)
        Me.LunchDeduction.Name = "LunchDeduction"
        Me.LunchDeduction.HeaderText = "Lunch Deduction"
        Me.DataGridView1.Columns.Add(Me.LunchDeduction)
        Me.OtherDeduction.Name = "OtherDeduction"
        Me.OtherDeduction.HeaderText = "Other Deduction"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction)
        Me.OtherDeduction2.Name = "OtherDeduction2"
        Me.OtherDeduction2.HeaderText = "Other Deduction2"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction2)
        Me.OtherDeduction3.Name = "OtherDeduction3"
        Me.OtherDeduction3.HeaderText = "Other Deduction3"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction3)
        Me.OtherDeduction4.Name = "OtherDeduction4"
        Me.OtherDeduction4.HeaderText = "Other Deduction4"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction4)
        Me.OtherDeduction5.Name = "OtherDeduction5"
        Me.OtherDeduction5.HeaderText = "Other Deduction5"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction5)
        Me.OtherDeduction6.Name = "OtherDeduction6"
        Me.OtherDeduction6.HeaderText = "Other Deduction6"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction6)
        Me.OtherDeduction7.Name = "OtherDeduction7"
        Me.OtherDeduction7.HeaderText = "Other Deduction7"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction7)
        Me.OtherDeduction8.Name = "OtherDeduction8"
        Me.OtherDeduction8.HeaderText = "Other Deduction8"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction8)
        Me.OtherDeduction9.Name = "OtherDeduction9"
        Me.OtherDeduction9.HeaderText = "Other Deduction9"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction9)
        Me.OtherDeduction10.Name = "OtherDeduction10"
        Me.OtherDeduction10.HeaderText = "Other Deduction10"
        Me.DataGridView1.Columns.Add(Me.OtherDeduction10)
        Me.AutoCalculation.Name = "AutoCalculation"
        Me.AutoCalculation.HeaderText = "Auto Calculation"
        Me.DataGridView1.Columns.Add(Me.AutoCalculation)
        Me.NoAttendanceCount.Name = "NoAttendanceCount"
        Me.DataGridView1.Columns.Add(Me.NoAttendanceCount)
        Me.Label44.Name = "Label44"
        Me.Label44.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label44)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "EmployeeSalarySetup"
        Me.Text = "Employee Salary Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
