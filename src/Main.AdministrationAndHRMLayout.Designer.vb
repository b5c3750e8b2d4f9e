Partial Class Main
    Inherits System.Windows.Forms.Form

    'Windows Form Designer generated code

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.StatusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem388, Me.AgencyToolStripMenuItem1, Me.ToolStripMenuItem389})
        Me.StatusToolStripMenuItem.Name = "StatusToolStripMenuItem"
        Me.StatusToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.StatusToolStripMenuItem.Text = "Status"
        '
        'ToolStripMenuItem388
        '
        Me.ToolStripMenuItem388.Name = "ToolStripMenuItem388"
        Me.ToolStripMenuItem388.Size = New System.Drawing.Size(111, 6)
        '
        'AgencyToolStripMenuItem1
        '
        Me.AgencyToolStripMenuItem1.Name = "AgencyToolStripMenuItem1"
        Me.AgencyToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.AgencyToolStripMenuItem1.Text = "Agency"
        '
        'ToolStripMenuItem389
        '
        Me.ToolStripMenuItem389.Name = "ToolStripMenuItem389"
        Me.ToolStripMenuItem389.Size = New System.Drawing.Size(111, 6)
        '
        'ToolStripMenuItem274
        '
        Me.ToolStripMenuItem274.Name = "ToolStripMenuItem274"
        Me.ToolStripMenuItem274.Size = New System.Drawing.Size(195, 6)
        '
        'ReportsToolStripMenuItem1
        '
        Me.ReportsToolStripMenuItem1.Name = "ReportsToolStripMenuItem1"
        Me.ReportsToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.ReportsToolStripMenuItem1.Text = "&Reports"
        '
        'ToolStripMenuItem387
        '
        Me.ToolStripMenuItem387.Name = "ToolStripMenuItem387"
        Me.ToolStripMenuItem387.Size = New System.Drawing.Size(195, 6)
        '
        'MenuItemAccountsAirlines
        '
        Me.MenuItemAccountsAirlines.Name = "MenuItemAccountsAirlines"
        Me.MenuItemAccountsAirlines.Size = New System.Drawing.Size(198, 22)
        Me.MenuItemAccountsAirlines.Text = "Accounts Management"
        '
        'ToolStripMenuItem507
        '
        Me.ToolStripMenuItem507.Name = "ToolStripMenuItem507"
        Me.ToolStripMenuItem507.Size = New System.Drawing.Size(195, 6)
        '
        'ToolStripMenuItemOfficeManagement
        '
        Me.ToolStripMenuItemOfficeManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem76, Me.MenuItemEmployeeJobAssign, Me.ToolStripMenuItem124, Me.MenuItemEmployeeEditJob, Me.ToolStripMenuItem77, Me.MenuItemEmployeeLeaves, Me.ToolStripMenuItem17, Me.EmployeeNoWorkToolStripMenuItem, Me.ToolStripMenuItem575, Me.LossTimeOTHourToolStripMenuItem, Me.ToolStripMenuItem577, Me.MenuItemEmployeeSalary, Me.ToolStripMenuItem82, Me.LoanManagementToolStripMenuItem, Me.ToolStripMenuItem423, Me.PensionsManagementToolStripMenuItem, Me.ToolStripMenuItem427, Me.EmployeeItemManagementToolStripMenuItem, Me.ToolStripMenuItem430, Me.ReqruitmentToolStripMenuItem, Me.ToolStripMenuItem557, Me.MenuItemSMSEmailCommunication, Me.ToolStripMenuItem23, Me.MenuItemHRMReports, Me.ToolStripMenuItem14, Me.DataToolStripMenuItem1, Me.ToolStripMenuItem136, Me.MenuItemAccountsHRM, Me.ToolStripMenuItem508})
        Me.ToolStripMenuItemOfficeManagement.Name = "ToolStripMenuItemOfficeManagement"
        Me.ToolStripMenuItemOfficeManagement.Size = New System.Drawing.Size(184, 20)
        Me.ToolStripMenuItemOfficeManagement.Text = "&Human Resource Management"
        '
        'ToolStripMenuItem76
        '
        Me.ToolStripMenuItem76.Name = "ToolStripMenuItem76"
        Me.ToolStripMenuItem76.Size = New System.Drawing.Size(316, 6)
        '
        'MenuItemEmployeeJobAssign
        '
        Me.MenuItemEmployeeJobAssign.Name = "MenuItemEmployeeJobAssign"
        Me.MenuItemEmployeeJobAssign.Size = New System.Drawing.Size(319, 22)
        Me.MenuItemEmployeeJobAssign.Text = "Employee New Job Assign / Promotion"
        '
        'ToolStripMenuItem124
        '
        Me.ToolStripMenuItem124.Name = "ToolStripMenuItem124"
        Me.ToolStripMenuItem124.Size = New System.Drawing.Size(316, 6)
        '
        'MenuItemEmployeeEditJob
        '
        Me.MenuItemEmployeeEditJob.Name = "MenuItemEmployeeEditJob"
        Me.MenuItemEmployeeEditJob.Size = New System.Drawing.Size(319, 22)
        Me.MenuItemEmployeeEditJob.Text = "Edit Employee Job Records / Make Duty Roster"
        '
        'ToolStripMenuItem77
        '
        Me.ToolStripMenuItem77.Name = "ToolStripMenuItem77"
        Me.ToolStripMenuItem77.Size = New System.Drawing.Size(316, 6)
        '
        'MenuItemEmployeeLeaves
        '
        Me.MenuItemEmployeeLeaves.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem542, Me.ApplicationToolStripMenuItem, Me.ToolStripMenuItem540, Me.ApprovalToolStripMenuItem, Me.ToolStripMenuItem541})
        Me.MenuItemEmployeeLeaves.Name = "MenuItemEmployeeLeaves"
        Me.MenuItemEmployeeLeaves.Size = New System.Drawing.Size(319, 22)
        Me.MenuItemEmployeeLeaves.Text = "Employee Leaves"
        '
        'ToolStripMenuItem542
        '
        Me.ToolStripMenuItem542.Name = "ToolStripMenuItem542"
        Me.ToolStripMenuItem542.Size = New System.Drawing.Size(132, 6)
        '
        'ApplicationToolStripMenuItem
        '
        Me.ApplicationToolStripMenuItem.Name = "ApplicationToolStripMenuItem"
        Me.ApplicationToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ApplicationToolStripMenuItem.Text = "Application"
        '
        'ToolStripMenuItem540
        '
        Me.ToolStripMenuItem540.Name = "ToolStripMenuItem540"
        Me.ToolStripMenuItem540.Size = New System.Drawing.Size(132, 6)
        '
        'ApprovalToolStripMenuItem
        '
        Me.ApprovalToolStripMenuItem.Name = "ApprovalToolStripMenuItem"
        Me.ApprovalToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ApprovalToolStripMenuItem.Text = "Approval"
        '
        'ToolStripMenuItem541
        '
        Me.ToolStripMenuItem541.Name = "ToolStripMenuItem541"
        Me.ToolStripMenuItem541.Size = New System.Drawing.Size(132, 6)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(316, 6)
        '
        'EmployeeNoWorkToolStripMenuItem
        '
        Me.EmployeeNoWorkToolStripMenuItem.Name = "EmployeeNoWorkToolStripMenuItem"
        Me.EmployeeNoWorkToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.EmployeeNoWorkToolStripMenuItem.Text = "Employee No Work"
        '
        'ToolStripMenuItem575
        '
        Me.ToolStripMenuItem575.Name = "ToolStripMenuItem575"
        Me.ToolStripMenuItem575.Size = New System.Drawing.Size(316, 6)
        '
        'LossTimeOTHourToolStripMenuItem
        '
        Me.LossTimeOTHourToolStripMenuItem.Name = "LossTimeOTHourToolStripMenuItem"
        Me.LossTimeOTHourToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.LossTimeOTHourToolStripMenuItem.Text = "Loss Time OT (Hour)"
        '
        'ToolStripMenuItem577
        '
        Me.ToolStripMenuItem577.Name = "ToolStripMenuItem577"
        Me.ToolStripMenuItem577.Size = New System.Drawing.Size(316, 6)
        '
        'MenuItemEmployeeSalary
        '
        Me.MenuItemEmployeeSalary.Name = "MenuItemEmployeeSalary"
        Me.MenuItemEmployeeSalary.Size = New System.Drawing.Size(319, 22)
        Me.MenuItemEmployeeSalary.Text = "Employee Salary"
        '
        'ToolStripMenuItem82
        '
        Me.ToolStripMenuItem82.Name = "ToolStripMenuItem82"
        Me.ToolStripMenuItem82.Size = New System.Drawing.Size(316, 6)
        '
        'LoanManagementToolStripMenuItem
        '
        Me.LoanManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem424, Me.GiveLoanToolStripMenuItem, Me.ToolStripMenuItem425, Me.ReturnLoanToolStripMenuItem, Me.ToolStripMenuItem426})
        Me.LoanManagementToolStripMenuItem.Name = "LoanManagementToolStripMenuItem"
        Me.LoanManagementToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.LoanManagementToolStripMenuItem.Text = "Loan Management"
        '
        'ToolStripMenuItem424
        '
        Me.ToolStripMenuItem424.Name = "ToolStripMenuItem424"
        Me.ToolStripMenuItem424.Size = New System.Drawing.Size(135, 6)
        '
        'GiveLoanToolStripMenuItem
        '
        Me.GiveLoanToolStripMenuItem.Name = "GiveLoanToolStripMenuItem"
        Me.GiveLoanToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.GiveLoanToolStripMenuItem.Text = "Give Loan"
        '
        'ToolStripMenuItem425
        '
        Me.ToolStripMenuItem425.Name = "ToolStripMenuItem425"
        Me.ToolStripMenuItem425.Size = New System.Drawing.Size(135, 6)
        '
        'ReturnLoanToolStripMenuItem
        '
        Me.ReturnLoanToolStripMenuItem.Name = "ReturnLoanToolStripMenuItem"
        Me.ReturnLoanToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.ReturnLoanToolStripMenuItem.Text = "Return Loan"
        '
        'ToolStripMenuItem426
        '
        Me.ToolStripMenuItem426.Name = "ToolStripMenuItem426"
        Me.ToolStripMenuItem426.Size = New System.Drawing.Size(135, 6)
        '
        'ToolStripMenuItem423
        '
        Me.ToolStripMenuItem423.Name = "ToolStripMenuItem423"
        Me.ToolStripMenuItem423.Size = New System.Drawing.Size(316, 6)
        '
        'PensionsManagementToolStripMenuItem
        '
        Me.PensionsManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem428, Me.PesionCalculatorToolStripMenuItem, Me.ToolStripMenuItem429})
        Me.PensionsManagementToolStripMenuItem.Name = "PensionsManagementToolStripMenuItem"
        Me.PensionsManagementToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.PensionsManagementToolStripMenuItem.Text = "Pensions Management"
        '
        'ToolStripMenuItem428
        '
        Me.ToolStripMenuItem428.Name = "ToolStripMenuItem428"
        Me.ToolStripMenuItem428.Size = New System.Drawing.Size(170, 6)
        '
        'PesionCalculatorToolStripMenuItem
        '
        Me.PesionCalculatorToolStripMenuItem.Name = "PesionCalculatorToolStripMenuItem"
        Me.PesionCalculatorToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.PesionCalculatorToolStripMenuItem.Text = "Pension Calculator"
        '
        'ToolStripMenuItem429
        '
        Me.ToolStripMenuItem429.Name = "ToolStripMenuItem429"
        Me.ToolStripMenuItem429.Size = New System.Drawing.Size(170, 6)
        '
        'ToolStripMenuItem427
        '
        Me.ToolStripMenuItem427.Name = "ToolStripMenuItem427"
        Me.ToolStripMenuItem427.Size = New System.Drawing.Size(316, 6)
        '
        'EmployeeItemManagementToolStripMenuItem
        '
        Me.EmployeeItemManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem431, Me.ItemDistributionToolStripMenuItem1, Me.ToolStripMenuItem432, Me.ItemReturnToolStripMenuItem, Me.ToolStripMenuItem433})
        Me.EmployeeItemManagementToolStripMenuItem.Name = "EmployeeItemManagementToolStripMenuItem"
        Me.EmployeeItemManagementToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.EmployeeItemManagementToolStripMenuItem.Text = "Employee Item Management"
        '
        'ToolStripMenuItem431
        '
        Me.ToolStripMenuItem431.Name = "ToolStripMenuItem431"
        Me.ToolStripMenuItem431.Size = New System.Drawing.Size(160, 6)
        '
        'ItemDistributionToolStripMenuItem1
        '
        Me.ItemDistributionToolStripMenuItem1.Name = "ItemDistributionToolStripMenuItem1"
        Me.ItemDistributionToolStripMenuItem1.Size = New System.Drawing.Size(163, 22)
        Me.ItemDistributionToolStripMenuItem1.Text = "Item Distribution"
        '
        'ToolStripMenuItem432
        '
        Me.ToolStripMenuItem432.Name = "ToolStripMenuItem432"
        Me.ToolStripMenuItem432.Size = New System.Drawing.Size(160, 6)
        '
        'ItemReturnToolStripMenuItem
        '
        Me.ItemReturnToolStripMenuItem.Name = "ItemReturnToolStripMenuItem"
        Me.ItemReturnToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ItemReturnToolStripMenuItem.Text = "Item Return"
        '
        'ToolStripMenuItem433
        '
        Me.ToolStripMenuItem433.Name = "ToolStripMenuItem433"
        Me.ToolStripMenuItem433.Size = New System.Drawing.Size(160, 6)
        '
        'ToolStripMenuItem430
        '
        Me.ToolStripMenuItem430.Name = "ToolStripMenuItem430"
        Me.ToolStripMenuItem430.Size = New System.Drawing.Size(316, 6)
        '
        'ReqruitmentToolStripMenuItem
        '
        Me.ReqruitmentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem558, Me.RequirementToolStripMenuItem, Me.ToolStripMenuItem559, Me.RecruitmentToolStripMenuItem, Me.ToolStripMenuItem560})
        Me.ReqruitmentToolStripMenuItem.Name = "ReqruitmentToolStripMenuItem"
        Me.ReqruitmentToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.ReqruitmentToolStripMenuItem.Text = "Recruitment"
        '
        'ToolStripMenuItem558
        '
        Me.ToolStripMenuItem558.Name = "ToolStripMenuItem558"
        Me.ToolStripMenuItem558.Size = New System.Drawing.Size(198, 6)
        '
        'RequirementToolStripMenuItem
        '
        Me.RequirementToolStripMenuItem.Name = "RequirementToolStripMenuItem"
        Me.RequirementToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.RequirementToolStripMenuItem.Text = "Recruitment Requisition"
        '
        'ToolStripMenuItem559
        '
        Me.ToolStripMenuItem559.Name = "ToolStripMenuItem559"
        Me.ToolStripMenuItem559.Size = New System.Drawing.Size(198, 6)
        '
        'RecruitmentToolStripMenuItem
        '
        Me.RecruitmentToolStripMenuItem.Name = "RecruitmentToolStripMenuItem"
        Me.RecruitmentToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.RecruitmentToolStripMenuItem.Text = "Recruitment"
        '
        'ToolStripMenuItem560
        '
        Me.ToolStripMenuItem560.Name = "ToolStripMenuItem560"
        Me.ToolStripMenuItem560.Size = New System.Drawing.Size(198, 6)
        '
        'ToolStripMenuItem557
        '
        Me.ToolStripMenuItem557.Name = "ToolStripMenuItem557"
        Me.ToolStripMenuItem557.Size = New System.Drawing.Size(316, 6)
        '
        'MenuItemSMSEmailCommunication
        '
        Me.MenuItemSMSEmailCommunication.Name = "MenuItemSMSEmailCommunication"
        Me.MenuItemSMSEmailCommunication.Size = New System.Drawing.Size(319, 22)
        Me.MenuItemSMSEmailCommunication.Text = "SMS/Email Communication"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(316, 6)
        '
        'MenuItemHRMReports
        '
        Me.MenuItemHRMReports.Name = "MenuItemHRMReports"
        Me.MenuItemHRMReports.Size = New System.Drawing.Size(319, 22)
        Me.MenuItemHRMReports.Text = "Reports"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(316, 6)
        '
        'DataToolStripMenuItem1
        '
        Me.DataToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem26, Me.MenuImportAttendanceRecords, Me.ToolStripMenuItem123, Me.ImportProductionAmountToolStripMenuItem, Me.ToolStripMenuItem576})
        Me.DataToolStripMenuItem1.Name = "DataToolStripMenuItem1"
        Me.DataToolStripMenuItem1.Size = New System.Drawing.Size(319, 22)
        Me.DataToolStripMenuItem1.Text = "Data"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(216, 6)
        '
        'MenuImportAttendanceRecords
        '
        Me.MenuImportAttendanceRecords.Name = "MenuImportAttendanceRecords"
        Me.MenuImportAttendanceRecords.Size = New System.Drawing.Size(219, 22)
        Me.MenuImportAttendanceRecords.Text = "Import Attendance Records"
        '
        'ToolStripMenuItem123
        '
        Me.ToolStripMenuItem123.Name = "ToolStripMenuItem123"
        Me.ToolStripMenuItem123.Size = New System.Drawing.Size(216, 6)
        '
        'ImportProductionAmountToolStripMenuItem
        '
        Me.ImportProductionAmountToolStripMenuItem.Name = "ImportProductionAmountToolStripMenuItem"
        Me.ImportProductionAmountToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ImportProductionAmountToolStripMenuItem.Text = "Import Production Amount"
        '
        'ToolStripMenuItem576
        '
        Me.ToolStripMenuItem576.Name = "ToolStripMenuItem576"
        Me.ToolStripMenuItem576.Size = New System.Drawing.Size(216, 6)
        '
        'ToolStripMenuItem136
        '
        Me.ToolStripMenuItem136.Name = "ToolStripMenuItem136"
        Me.ToolStripMenuItem136.Size = New System.Drawing.Size(316, 6)
        '
        'MenuItemAccountsHRM
        '
        Me.MenuItemAccountsHRM.Name = "MenuItemAccountsHRM"
        Me.MenuItemAccountsHRM.Size = New System.Drawing.Size(319, 22)
        Me.MenuItemAccountsHRM.Text = "Accounts"
        '
        'ToolStripMenuItem508
        '
        Me.ToolStripMenuItem508.Name = "ToolStripMenuItem508"
        Me.ToolStripMenuItem508.Size = New System.Drawing.Size(316, 6)
        '
        'ToolStripMenuItemAdministration
        '
        Me.ToolStripMenuItemAdministration.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem30, Me.MenuItemEditUser, Me.ToolStripMenuItem3, Me.ToolStripMenuItemPatientManagementAdmin, Me.ToolStripMenuItemPatientManagementAdminLine, Me.ToolStripMenuItemStudentManagementAdmin, Me.ToolStripMenuItemStudentManagementAdminLine, Me.ToolStripMenuItemInventoryManagementAdmin, Me.ToolStripMenuItemInventoryManagementAdminLine, Me.ToolStripMenuItemOfficeManagementAdmin, Me.ToolStripMenuItemOfficeManagementAdminLine, Me.ToolStripMenuItemAccountsManagementAdmin, Me.ToolStripMenuItemAccountsManagementAdminLine, Me.ToolStripMenuItemHotelManagementAdmin, Me.ToolStripMenuItemHotelManagementAdminLine, Me.ToolStripMenuItemAirlineManagementAdmin, Me.ToolStripMenuItemAirlineManagementAdminLine, Me.ToolStripMenuItemSCMAdmin, Me.ToolStripMenuItemSCMAdminLine, Me.CleanTemporaryDataToolStripMenuItem, Me.ToolStripMenuItem288, Me.MenuItemManagementDashboard, Me.ToolStripMenuItem318})
        Me.ToolStripMenuItemAdministration.Name = "ToolStripMenuItemAdministration"
        Me.ToolStripMenuItemAdministration.Size = New System.Drawing.Size(98, 20)
        Me.ToolStripMenuItemAdministration.Text = "&Administration"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(236, 6)
        '
        'MenuItemEditUser
        '
        Me.MenuItemEditUser.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem119, Me.MenuItemUsersEdit, Me.ToolStripMenuItem120})
        Me.MenuItemEditUser.Name = "MenuItemEditUser"
        Me.MenuItemEditUser.Size = New System.Drawing.Size(239, 22)
        Me.MenuItemEditUser.Text = "Create/Edit"
        '
        'ToolStripMenuItem119
        '
        Me.ToolStripMenuItem119.Name = "ToolStripMenuItem119"
        Me.ToolStripMenuItem119.Size = New System.Drawing.Size(99, 6)
        '
        'MenuItemUsersEdit
        '
        Me.MenuItemUsersEdit.Name = "MenuItemUsersEdit"
        Me.MenuItemUsersEdit.Size = New System.Drawing.Size(102, 22)
        Me.MenuItemUsersEdit.Text = "Users"
        '
        'ToolStripMenuItem120
        '
        Me.ToolStripMenuItem120.Name = "ToolStripMenuItem120"
        Me.ToolStripMenuItem120.Size = New System.Drawing.Size(99, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemPatientManagementAdmin
        '
        Me.ToolStripMenuItemPatientManagementAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem100, Me.MenuItemEditAppointment, Me.ToolStripMenuItem103, Me.EditIPDAllocationToolStripMenuItem, Me.ToolStripMenuItem434, Me.MenuItemPMSTestReportDelivery, Me.ToolStripMenuItem24, Me.TrackingMonitoringToolStripMenuItem, Me.ToolStripMenuItem62, Me.LabSampleCollectionToolStripMenuItem, Me.ToolStripMenuItem71, Me.MenuItemUserDiscountLimit, Me.MenuItemUserDiscountLimitLine, Me.UserReportFooterAccessToolStripMenuItem, Me.ToolStripMenuItem150, Me.MenuItemDeleteCareofRFPayment, Me.ToolStripMenuItem184, Me.MenuItemSendRegistrationSMS, Me.ToolStripMenuItem354, Me.EditEveninToolStripMenuItem, Me.ToolStripMenuItem588, Me.HospitalsToolStripMenuItem, Me.ToolStripMenuItem301, Me.AccountsToolStripMenuItem7, Me.ToolStripMenuItem514, Me.PMSTemporarySuspendTrackMenuItem, Me.PMSTemporarySuspendTrackLineItem})
        Me.ToolStripMenuItemPatientManagementAdmin.Name = "ToolStripMenuItemPatientManagementAdmin"
        Me.ToolStripMenuItemPatientManagementAdmin.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemPatientManagementAdmin.Text = "Hospital Information System"
        '
        'ToolStripMenuItem100
        '
        Me.ToolStripMenuItem100.Name = "ToolStripMenuItem100"
        Me.ToolStripMenuItem100.Size = New System.Drawing.Size(253, 6)
        '
        'MenuItemEditAppointment
        '
        Me.MenuItemEditAppointment.Name = "MenuItemEditAppointment"
        Me.MenuItemEditAppointment.Size = New System.Drawing.Size(256, 22)
        Me.MenuItemEditAppointment.Text = "Edit Diagnostic/OPD Appointment"
        '
        'ToolStripMenuItem103
        '
        Me.ToolStripMenuItem103.Name = "ToolStripMenuItem103"
        Me.ToolStripMenuItem103.Size = New System.Drawing.Size(253, 6)
        '
        'EditIPDAllocationToolStripMenuItem
        '
        Me.EditIPDAllocationToolStripMenuItem.Name = "EditIPDAllocationToolStripMenuItem"
        Me.EditIPDAllocationToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.EditIPDAllocationToolStripMenuItem.Text = "Edit IPD Allocation"
        '
        'ToolStripMenuItem434
        '
        Me.ToolStripMenuItem434.Name = "ToolStripMenuItem434"
        Me.ToolStripMenuItem434.Size = New System.Drawing.Size(253, 6)
        '
        'MenuItemPMSTestReportDelivery
        '
        Me.MenuItemPMSTestReportDelivery.Name = "MenuItemPMSTestReportDelivery"
        Me.MenuItemPMSTestReportDelivery.Size = New System.Drawing.Size(256, 22)
        Me.MenuItemPMSTestReportDelivery.Text = "Test Report Delivery"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(253, 6)
        '
        'TrackingMonitoringToolStripMenuItem
        '
        Me.TrackingMonitoringToolStripMenuItem.Name = "TrackingMonitoringToolStripMenuItem"
        Me.TrackingMonitoringToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.TrackingMonitoringToolStripMenuItem.Text = "Tracking && Monitoring"
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(253, 6)
        '
        'LabSampleCollectionToolStripMenuItem
        '
        Me.LabSampleCollectionToolStripMenuItem.Name = "LabSampleCollectionToolStripMenuItem"
        Me.LabSampleCollectionToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.LabSampleCollectionToolStripMenuItem.Text = "Lab Sample Collection"
        '
        'ToolStripMenuItem71
        '
        Me.ToolStripMenuItem71.Name = "ToolStripMenuItem71"
        Me.ToolStripMenuItem71.Size = New System.Drawing.Size(253, 6)
        '
        'MenuItemUserDiscountLimit
        '
        Me.MenuItemUserDiscountLimit.Name = "MenuItemUserDiscountLimit"
        Me.MenuItemUserDiscountLimit.Size = New System.Drawing.Size(256, 22)
        Me.MenuItemUserDiscountLimit.Text = "User Discount Limit"
        '
        'MenuItemUserDiscountLimitLine
        '
        Me.MenuItemUserDiscountLimitLine.Name = "MenuItemUserDiscountLimitLine"
        Me.MenuItemUserDiscountLimitLine.Size = New System.Drawing.Size(253, 6)
        '
        'UserReportFooterAccessToolStripMenuItem
        '
        Me.UserReportFooterAccessToolStripMenuItem.Name = "UserReportFooterAccessToolStripMenuItem"
        Me.UserReportFooterAccessToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.UserReportFooterAccessToolStripMenuItem.Text = "User Report Footer Access"
        '
        'ToolStripMenuItem150
        '
        Me.ToolStripMenuItem150.Name = "ToolStripMenuItem150"
        Me.ToolStripMenuItem150.Size = New System.Drawing.Size(253, 6)
        '
        'MenuItemDeleteCareofRFPayment
        '
        Me.MenuItemDeleteCareofRFPayment.Name = "MenuItemDeleteCareofRFPayment"
        Me.MenuItemDeleteCareofRFPayment.Size = New System.Drawing.Size(256, 22)
        Me.MenuItemDeleteCareofRFPayment.Text = "Delete Careof RF Payment"
        '
        'ToolStripMenuItem184
        '
        Me.ToolStripMenuItem184.Name = "ToolStripMenuItem184"
        Me.ToolStripMenuItem184.Size = New System.Drawing.Size(253, 6)
        '
        'MenuItemSendRegistrationSMS
        '
        Me.MenuItemSendRegistrationSMS.Name = "MenuItemSendRegistrationSMS"
        Me.MenuItemSendRegistrationSMS.Size = New System.Drawing.Size(256, 22)
        Me.MenuItemSendRegistrationSMS.Text = "Send Registration SMS"
        '
        'ToolStripMenuItem354
        '
        Me.ToolStripMenuItem354.Name = "ToolStripMenuItem354"
        Me.ToolStripMenuItem354.Size = New System.Drawing.Size(253, 6)
        '
        'EditEveninToolStripMenuItem
        '
        Me.EditEveninToolStripMenuItem.Name = "EditEveninToolStripMenuItem"
        Me.EditEveninToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.EditEveninToolStripMenuItem.Text = "Evening Registration Void"
        '
        'ToolStripMenuItem588
        '
        Me.ToolStripMenuItem588.Name = "ToolStripMenuItem588"
        Me.ToolStripMenuItem588.Size = New System.Drawing.Size(253, 6)
        '
        'HospitalsToolStripMenuItem
        '
        Me.HospitalsToolStripMenuItem.Name = "HospitalsToolStripMenuItem"
        Me.HospitalsToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.HospitalsToolStripMenuItem.Text = "Hospitals"
        '
        'ToolStripMenuItem301
        '
        Me.ToolStripMenuItem301.Name = "ToolStripMenuItem301"
        Me.ToolStripMenuItem301.Size = New System.Drawing.Size(253, 6)
        '
        'AccountsToolStripMenuItem7
        '
        Me.AccountsToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem515, Me.RevenueToolStripMenuItem, Me.ToolStripMenuItem516, Me.ExpensesToolStripMenuItem1, Me.ToolStripMenuItem517, Me.AssetsToolStripMenuItem, Me.ToolStripMenuItem85, Me.LiabilitiesToolStripMenuItem, Me.ToolStripMenuItem568})
        Me.AccountsToolStripMenuItem7.Name = "AccountsToolStripMenuItem7"
        Me.AccountsToolStripMenuItem7.Size = New System.Drawing.Size(256, 22)
        Me.AccountsToolStripMenuItem7.Text = "Accounts"
        '
        'ToolStripMenuItem515
        '
        Me.ToolStripMenuItem515.Name = "ToolStripMenuItem515"
        Me.ToolStripMenuItem515.Size = New System.Drawing.Size(120, 6)
        '
        'RevenueToolStripMenuItem
        '
        Me.RevenueToolStripMenuItem.Name = "RevenueToolStripMenuItem"
        Me.RevenueToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.RevenueToolStripMenuItem.Text = "Revenue"
        '
        'ToolStripMenuItem516
        '
        Me.ToolStripMenuItem516.Name = "ToolStripMenuItem516"
        Me.ToolStripMenuItem516.Size = New System.Drawing.Size(120, 6)
        '
        'ExpensesToolStripMenuItem1
        '
        Me.ExpensesToolStripMenuItem1.Name = "ExpensesToolStripMenuItem1"
        Me.ExpensesToolStripMenuItem1.Size = New System.Drawing.Size(123, 22)
        Me.ExpensesToolStripMenuItem1.Text = "Expenses"
        '
        'ToolStripMenuItem517
        '
        Me.ToolStripMenuItem517.Name = "ToolStripMenuItem517"
        Me.ToolStripMenuItem517.Size = New System.Drawing.Size(120, 6)
        '
        'AssetsToolStripMenuItem
        '
        Me.AssetsToolStripMenuItem.Name = "AssetsToolStripMenuItem"
        Me.AssetsToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.AssetsToolStripMenuItem.Text = "Assets"
        '
        'ToolStripMenuItem85
        '
        Me.ToolStripMenuItem85.Name = "ToolStripMenuItem85"
        Me.ToolStripMenuItem85.Size = New System.Drawing.Size(120, 6)
        '
        'LiabilitiesToolStripMenuItem
        '
        Me.LiabilitiesToolStripMenuItem.Name = "LiabilitiesToolStripMenuItem"
        Me.LiabilitiesToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.LiabilitiesToolStripMenuItem.Text = "Liabilities"
        '
        'ToolStripMenuItem568
        '
        Me.ToolStripMenuItem568.Name = "ToolStripMenuItem568"
        Me.ToolStripMenuItem568.Size = New System.Drawing.Size(120, 6)
        '
        'ToolStripMenuItem514
        '
        Me.ToolStripMenuItem514.Name = "ToolStripMenuItem514"
        Me.ToolStripMenuItem514.Size = New System.Drawing.Size(253, 6)
        '
        'PMSTemporarySuspendTrackMenuItem
        '
        Me.PMSTemporarySuspendTrackMenuItem.Name = "PMSTemporarySuspendTrackMenuItem"
        Me.PMSTemporarySuspendTrackMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.PMSTemporarySuspendTrackMenuItem.Text = "Temporary Suspend Track"
        '
        'PMSTemporarySuspendTrackLineItem
        '
        Me.PMSTemporarySuspendTrackLineItem.Name = "PMSTemporarySuspendTrackLineItem"
        Me.PMSTemporarySuspendTrackLineItem.Size = New System.Drawing.Size(253, 6)
        '
        'ToolStripMenuItemPatientManagementAdminLine
        '
        Me.ToolStripMenuItemPatientManagementAdminLine.Name = "ToolStripMenuItemPatientManagementAdminLine"
        Me.ToolStripMenuItemPatientManagementAdminLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemStudentManagementAdmin
        '
        Me.ToolStripMenuItemStudentManagementAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem182, Me.MenuItemEditStudentBillPayment, Me.ToolStripMenuItem197, Me.AccountsToolStripMenuItem8, Me.ToolStripMenuItem518})
        Me.ToolStripMenuItemStudentManagementAdmin.Name = "ToolStripMenuItemStudentManagementAdmin"
        Me.ToolStripMenuItemStudentManagementAdmin.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemStudentManagementAdmin.Text = "Student Management"
        '
        'ToolStripMenuItem182
        '
        Me.ToolStripMenuItem182.Name = "ToolStripMenuItem182"
        Me.ToolStripMenuItem182.Size = New System.Drawing.Size(160, 6)
        '
        'MenuItemEditStudentBillPayment
        '
        Me.MenuItemEditStudentBillPayment.Name = "MenuItemEditStudentBillPayment"
        Me.MenuItemEditStudentBillPayment.Size = New System.Drawing.Size(163, 22)
        Me.MenuItemEditStudentBillPayment.Text = "Edit Bill Payment"
        '
        'ToolStripMenuItem197
        '
        Me.ToolStripMenuItem197.Name = "ToolStripMenuItem197"
        Me.ToolStripMenuItem197.Size = New System.Drawing.Size(160, 6)
        '
        'AccountsToolStripMenuItem8
        '
        Me.AccountsToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem519, Me.RevenuesToolStripMenuItem1, Me.ToolStripMenuItem520, Me.ExpensesToolStripMenuItem2, Me.ToolStripMenuItem521, Me.AssetsToolStripMenuItem6, Me.ToolStripMenuItem567, Me.LiabilitiesToolStripMenuItem1, Me.ToolStripMenuItem569})
        Me.AccountsToolStripMenuItem8.Name = "AccountsToolStripMenuItem8"
        Me.AccountsToolStripMenuItem8.Size = New System.Drawing.Size(163, 22)
        Me.AccountsToolStripMenuItem8.Text = "Accounts"
        '
        'ToolStripMenuItem519
        '
        Me.ToolStripMenuItem519.Name = "ToolStripMenuItem519"
        Me.ToolStripMenuItem519.Size = New System.Drawing.Size(121, 6)
        '
        'RevenuesToolStripMenuItem1
        '
        Me.RevenuesToolStripMenuItem1.Name = "RevenuesToolStripMenuItem1"
        Me.RevenuesToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.RevenuesToolStripMenuItem1.Text = "Revenues"
        '
        'ToolStripMenuItem520
        '
        Me.ToolStripMenuItem520.Name = "ToolStripMenuItem520"
        Me.ToolStripMenuItem520.Size = New System.Drawing.Size(121, 6)
        '
        'ExpensesToolStripMenuItem2
        '
        Me.ExpensesToolStripMenuItem2.Name = "ExpensesToolStripMenuItem2"
        Me.ExpensesToolStripMenuItem2.Size = New System.Drawing.Size(124, 22)
        Me.ExpensesToolStripMenuItem2.Text = "Expenses"
        '
        'ToolStripMenuItem521
        '
        Me.ToolStripMenuItem521.Name = "ToolStripMenuItem521"
        Me.ToolStripMenuItem521.Size = New System.Drawing.Size(121, 6)
        '
        'AssetsToolStripMenuItem6
        '
        Me.AssetsToolStripMenuItem6.Name = "AssetsToolStripMenuItem6"
        Me.AssetsToolStripMenuItem6.Size = New System.Drawing.Size(124, 22)
        Me.AssetsToolStripMenuItem6.Text = "Assets"
        '
        'ToolStripMenuItem567
        '
        Me.ToolStripMenuItem567.Name = "ToolStripMenuItem567"
        Me.ToolStripMenuItem567.Size = New System.Drawing.Size(121, 6)
        '
        'LiabilitiesToolStripMenuItem1
        '
        Me.LiabilitiesToolStripMenuItem1.Name = "LiabilitiesToolStripMenuItem1"
        Me.LiabilitiesToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.LiabilitiesToolStripMenuItem1.Text = "Liabilities"
        '
        'ToolStripMenuItem569
        '
        Me.ToolStripMenuItem569.Name = "ToolStripMenuItem569"
        Me.ToolStripMenuItem569.Size = New System.Drawing.Size(121, 6)
        '
        'ToolStripMenuItem518
        '
        Me.ToolStripMenuItem518.Name = "ToolStripMenuItem518"
        Me.ToolStripMenuItem518.Size = New System.Drawing.Size(160, 6)
        '
        'ToolStripMenuItemStudentManagementAdminLine
        '
        Me.ToolStripMenuItemStudentManagementAdminLine.Name = "ToolStripMenuItemStudentManagementAdminLine"
        Me.ToolStripMenuItemStudentManagementAdminLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemInventoryManagementAdmin
        '
        Me.ToolStripMenuItemInventoryManagementAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem86, Me.MenuItemInventoryAdminEditSale, Me.ToolStripMenuItem87, Me.EditUserRequisitionToolStripMenuItem, Me.ToolStripMenuItem308, Me.EditDepartmentRequisitionToolStripMenuItem, Me.ToolStripMenuItem457, Me.AccountsToolStripMenuItem9, Me.ToolStripMenuItem522})
        Me.ToolStripMenuItemInventoryManagementAdmin.Name = "ToolStripMenuItemInventoryManagementAdmin"
        Me.ToolStripMenuItemInventoryManagementAdmin.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemInventoryManagementAdmin.Text = "Inventory Management"
        '
        'ToolStripMenuItem86
        '
        Me.ToolStripMenuItem86.Name = "ToolStripMenuItem86"
        Me.ToolStripMenuItem86.Size = New System.Drawing.Size(219, 6)
        '
        'MenuItemInventoryAdminEditSale
        '
        Me.MenuItemInventoryAdminEditSale.Name = "MenuItemInventoryAdminEditSale"
        Me.MenuItemInventoryAdminEditSale.Size = New System.Drawing.Size(222, 22)
        Me.MenuItemInventoryAdminEditSale.Text = "Edit Sale"
        '
        'ToolStripMenuItem87
        '
        Me.ToolStripMenuItem87.Name = "ToolStripMenuItem87"
        Me.ToolStripMenuItem87.Size = New System.Drawing.Size(219, 6)
        '
        'EditUserRequisitionToolStripMenuItem
        '
        Me.EditUserRequisitionToolStripMenuItem.Name = "EditUserRequisitionToolStripMenuItem"
        Me.EditUserRequisitionToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.EditUserRequisitionToolStripMenuItem.Text = "Edit User Requisition"
        '
        'ToolStripMenuItem308
        '
        Me.ToolStripMenuItem308.Name = "ToolStripMenuItem308"
        Me.ToolStripMenuItem308.Size = New System.Drawing.Size(219, 6)
        '
        'EditDepartmentRequisitionToolStripMenuItem
        '
        Me.EditDepartmentRequisitionToolStripMenuItem.Name = "EditDepartmentRequisitionToolStripMenuItem"
        Me.EditDepartmentRequisitionToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.EditDepartmentRequisitionToolStripMenuItem.Text = "Edit Department Requisition"
        '
        'ToolStripMenuItem457
        '
        Me.ToolStripMenuItem457.Name = "ToolStripMenuItem457"
        Me.ToolStripMenuItem457.Size = New System.Drawing.Size(219, 6)
        '
        'AccountsToolStripMenuItem9
        '
        Me.AccountsToolStripMenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem523, Me.RevenuesToolStripMenuItem2, Me.ToolStripMenuItem524, Me.ExpensesToolStripMenuItem3, Me.ToolStripMenuItem525, Me.AssetsToolStripMenuItem1, Me.ToolStripMenuItem562, Me.LiabilitiesToolStripMenuItem2, Me.ToolStripMenuItem570})
        Me.AccountsToolStripMenuItem9.Name = "AccountsToolStripMenuItem9"
        Me.AccountsToolStripMenuItem9.Size = New System.Drawing.Size(222, 22)
        Me.AccountsToolStripMenuItem9.Text = "Accounts"
        '
        'ToolStripMenuItem523
        '
        Me.ToolStripMenuItem523.Name = "ToolStripMenuItem523"
        Me.ToolStripMenuItem523.Size = New System.Drawing.Size(121, 6)
        '
        'RevenuesToolStripMenuItem2
        '
        Me.RevenuesToolStripMenuItem2.Name = "RevenuesToolStripMenuItem2"
        Me.RevenuesToolStripMenuItem2.Size = New System.Drawing.Size(124, 22)
        Me.RevenuesToolStripMenuItem2.Text = "Revenues"
        '
        'ToolStripMenuItem524
        '
        Me.ToolStripMenuItem524.Name = "ToolStripMenuItem524"
        Me.ToolStripMenuItem524.Size = New System.Drawing.Size(121, 6)
        '
        'ExpensesToolStripMenuItem3
        '
        Me.ExpensesToolStripMenuItem3.Name = "ExpensesToolStripMenuItem3"
        Me.ExpensesToolStripMenuItem3.Size = New System.Drawing.Size(124, 22)
        Me.ExpensesToolStripMenuItem3.Text = "Expenses"
        '
        'ToolStripMenuItem525
        '
        Me.ToolStripMenuItem525.Name = "ToolStripMenuItem525"
        Me.ToolStripMenuItem525.Size = New System.Drawing.Size(121, 6)
        '
        'AssetsToolStripMenuItem1
        '
        Me.AssetsToolStripMenuItem1.Name = "AssetsToolStripMenuItem1"
        Me.AssetsToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.AssetsToolStripMenuItem1.Text = "Assets"
        '
        'ToolStripMenuItem562
        '
        Me.ToolStripMenuItem562.Name = "ToolStripMenuItem562"
        Me.ToolStripMenuItem562.Size = New System.Drawing.Size(121, 6)
        '
        'LiabilitiesToolStripMenuItem2
        '
        Me.LiabilitiesToolStripMenuItem2.Name = "LiabilitiesToolStripMenuItem2"
        Me.LiabilitiesToolStripMenuItem2.Size = New System.Drawing.Size(124, 22)
        Me.LiabilitiesToolStripMenuItem2.Text = "Liabilities"
        '
        'ToolStripMenuItem570
        '
        Me.ToolStripMenuItem570.Name = "ToolStripMenuItem570"
        Me.ToolStripMenuItem570.Size = New System.Drawing.Size(121, 6)
        '
        'ToolStripMenuItem522
        '
        Me.ToolStripMenuItem522.Name = "ToolStripMenuItem522"
        Me.ToolStripMenuItem522.Size = New System.Drawing.Size(219, 6)
        '
        'ToolStripMenuItemInventoryManagementAdminLine
        '
        Me.ToolStripMenuItemInventoryManagementAdminLine.Name = "ToolStripMenuItemInventoryManagementAdminLine"
        Me.ToolStripMenuItemInventoryManagementAdminLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemOfficeManagementAdmin
        '
        Me.ToolStripMenuItemOfficeManagementAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem84, Me.MenuItemEditAttendance, Me.ToolStripMenuItem97, Me.AccountsToolStripMenuItem10, Me.ToolStripMenuItem526})
        Me.ToolStripMenuItemOfficeManagementAdmin.Name = "ToolStripMenuItemOfficeManagementAdmin"
        Me.ToolStripMenuItemOfficeManagementAdmin.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemOfficeManagementAdmin.Text = "Human Resource Management"
        '
        'ToolStripMenuItem84
        '
        Me.ToolStripMenuItem84.Name = "ToolStripMenuItem84"
        Me.ToolStripMenuItem84.Size = New System.Drawing.Size(155, 6)
        '
        'MenuItemEditAttendance
        '
        Me.MenuItemEditAttendance.Name = "MenuItemEditAttendance"
        Me.MenuItemEditAttendance.Size = New System.Drawing.Size(158, 22)
        Me.MenuItemEditAttendance.Text = "Edit Attendance"
        '
        'ToolStripMenuItem97
        '
        Me.ToolStripMenuItem97.Name = "ToolStripMenuItem97"
        Me.ToolStripMenuItem97.Size = New System.Drawing.Size(155, 6)
        '
        'AccountsToolStripMenuItem10
        '
        Me.AccountsToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem527, Me.RevenuesToolStripMenuItem3, Me.ToolStripMenuItem528, Me.ExpensesToolStripMenuItem4, Me.ToolStripMenuItem529, Me.AssetsToolStripMenuItem2, Me.ToolStripMenuItem563, Me.LiabilitiesToolStripMenuItem3, Me.ToolStripMenuItem571})
        Me.AccountsToolStripMenuItem10.Name = "AccountsToolStripMenuItem10"
        Me.AccountsToolStripMenuItem10.Size = New System.Drawing.Size(158, 22)
        Me.AccountsToolStripMenuItem10.Text = "Accounts"
        '
        'ToolStripMenuItem527
        '
        Me.ToolStripMenuItem527.Name = "ToolStripMenuItem527"
        Me.ToolStripMenuItem527.Size = New System.Drawing.Size(121, 6)
        '
        'RevenuesToolStripMenuItem3
        '
        Me.RevenuesToolStripMenuItem3.Name = "RevenuesToolStripMenuItem3"
        Me.RevenuesToolStripMenuItem3.Size = New System.Drawing.Size(124, 22)
        Me.RevenuesToolStripMenuItem3.Text = "Revenues"
        '
        'ToolStripMenuItem528
        '
        Me.ToolStripMenuItem528.Name = "ToolStripMenuItem528"
        Me.ToolStripMenuItem528.Size = New System.Drawing.Size(121, 6)
        '
        'ExpensesToolStripMenuItem4
        '
        Me.ExpensesToolStripMenuItem4.Name = "ExpensesToolStripMenuItem4"
        Me.ExpensesToolStripMenuItem4.Size = New System.Drawing.Size(124, 22)
        Me.ExpensesToolStripMenuItem4.Text = "Expenses"
        '
        'ToolStripMenuItem529
        '
        Me.ToolStripMenuItem529.Name = "ToolStripMenuItem529"
        Me.ToolStripMenuItem529.Size = New System.Drawing.Size(121, 6)
        '
        'AssetsToolStripMenuItem2
        '
        Me.AssetsToolStripMenuItem2.Name = "AssetsToolStripMenuItem2"
        Me.AssetsToolStripMenuItem2.Size = New System.Drawing.Size(124, 22)
        Me.AssetsToolStripMenuItem2.Text = "Assets"
        '
        'ToolStripMenuItem563
        '
        Me.ToolStripMenuItem563.Name = "ToolStripMenuItem563"
        Me.ToolStripMenuItem563.Size = New System.Drawing.Size(121, 6)
        '
        'LiabilitiesToolStripMenuItem3
        '
        Me.LiabilitiesToolStripMenuItem3.Name = "LiabilitiesToolStripMenuItem3"
        Me.LiabilitiesToolStripMenuItem3.Size = New System.Drawing.Size(124, 22)
        Me.LiabilitiesToolStripMenuItem3.Text = "Liabilities"
        '
        'ToolStripMenuItem571
        '
        Me.ToolStripMenuItem571.Name = "ToolStripMenuItem571"
        Me.ToolStripMenuItem571.Size = New System.Drawing.Size(121, 6)
        '
        'ToolStripMenuItem526
        '
        Me.ToolStripMenuItem526.Name = "ToolStripMenuItem526"
        Me.ToolStripMenuItem526.Size = New System.Drawing.Size(155, 6)
        '
        'ToolStripMenuItemOfficeManagementAdminLine
        '
        Me.ToolStripMenuItemOfficeManagementAdminLine.Name = "ToolStripMenuItemOfficeManagementAdminLine"
        Me.ToolStripMenuItemOfficeManagementAdminLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemAccountsManagementAdmin
        '
        Me.ToolStripMenuItemAccountsManagementAdmin.Name = "ToolStripMenuItemAccountsManagementAdmin"
        Me.ToolStripMenuItemAccountsManagementAdmin.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemAccountsManagementAdmin.Text = "Accounts Management"
        '
        'ToolStripMenuItemAccountsManagementAdminLine
        '
        Me.ToolStripMenuItemAccountsManagementAdminLine.Name = "ToolStripMenuItemAccountsManagementAdminLine"
        Me.ToolStripMenuItemAccountsManagementAdminLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemHotelManagementAdmin
        '
        Me.ToolStripMenuItemHotelManagementAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem169, Me.DeletePropertyRentToolStripMenuItem, Me.ToolStripMenuItem189, Me.EditReservationToolStripMenuItem, Me.ToolStripMenuItem170, Me.EditRestaurantFoodSaleToolStripMenuItem, Me.ToolStripMenuItem181, Me.AccountsToolStripMenuItem11, Me.ToolStripMenuItem530})
        Me.ToolStripMenuItemHotelManagementAdmin.Name = "ToolStripMenuItemHotelManagementAdmin"
        Me.ToolStripMenuItemHotelManagementAdmin.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemHotelManagementAdmin.Text = "Property/Hotel Management"
        '
        'ToolStripMenuItem169
        '
        Me.ToolStripMenuItem169.Name = "ToolStripMenuItem169"
        Me.ToolStripMenuItem169.Size = New System.Drawing.Size(204, 6)
        '
        'DeletePropertyRentToolStripMenuItem
        '
        Me.DeletePropertyRentToolStripMenuItem.Name = "DeletePropertyRentToolStripMenuItem"
        Me.DeletePropertyRentToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.DeletePropertyRentToolStripMenuItem.Text = "Delete Property Rent"
        '
        'ToolStripMenuItem189
        '
        Me.ToolStripMenuItem189.Name = "ToolStripMenuItem189"
        Me.ToolStripMenuItem189.Size = New System.Drawing.Size(204, 6)
        '
        'EditReservationToolStripMenuItem
        '
        Me.EditReservationToolStripMenuItem.Name = "EditReservationToolStripMenuItem"
        Me.EditReservationToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.EditReservationToolStripMenuItem.Text = "Edit Reservation"
        '
        'ToolStripMenuItem170
        '
        Me.ToolStripMenuItem170.Name = "ToolStripMenuItem170"
        Me.ToolStripMenuItem170.Size = New System.Drawing.Size(204, 6)
        '
        'EditRestaurantFoodSaleToolStripMenuItem
        '
        Me.EditRestaurantFoodSaleToolStripMenuItem.Name = "EditRestaurantFoodSaleToolStripMenuItem"
        Me.EditRestaurantFoodSaleToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.EditRestaurantFoodSaleToolStripMenuItem.Text = "Edit Restaurant Food Sale"
        '
        'ToolStripMenuItem181
        '
        Me.ToolStripMenuItem181.Name = "ToolStripMenuItem181"
        Me.ToolStripMenuItem181.Size = New System.Drawing.Size(204, 6)
        '
        'AccountsToolStripMenuItem11
        '
        Me.AccountsToolStripMenuItem11.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem531, Me.RevenuesToolStripMenuItem4, Me.ToolStripMenuItem532, Me.ExpensesToolStripMenuItem5, Me.ToolStripMenuItem533, Me.AssetsToolStripMenuItem3, Me.ToolStripMenuItem564, Me.LiabilitiesToolStripMenuItem4, Me.ToolStripMenuItem572})
        Me.AccountsToolStripMenuItem11.Name = "AccountsToolStripMenuItem11"
        Me.AccountsToolStripMenuItem11.Size = New System.Drawing.Size(207, 22)
        Me.AccountsToolStripMenuItem11.Text = "Accounts"
        '
        'ToolStripMenuItem531
        '
        Me.ToolStripMenuItem531.Name = "ToolStripMenuItem531"
        Me.ToolStripMenuItem531.Size = New System.Drawing.Size(121, 6)
        '
        'RevenuesToolStripMenuItem4
        '
        Me.RevenuesToolStripMenuItem4.Name = "RevenuesToolStripMenuItem4"
        Me.RevenuesToolStripMenuItem4.Size = New System.Drawing.Size(124, 22)
        Me.RevenuesToolStripMenuItem4.Text = "Revenues"
        '
        'ToolStripMenuItem532
        '
        Me.ToolStripMenuItem532.Name = "ToolStripMenuItem532"
        Me.ToolStripMenuItem532.Size = New System.Drawing.Size(121, 6)
        '
        'ExpensesToolStripMenuItem5
        '
        Me.ExpensesToolStripMenuItem5.Name = "ExpensesToolStripMenuItem5"
        Me.ExpensesToolStripMenuItem5.Size = New System.Drawing.Size(124, 22)
        Me.ExpensesToolStripMenuItem5.Text = "Expenses"
        '
        'ToolStripMenuItem533
        '
        Me.ToolStripMenuItem533.Name = "ToolStripMenuItem533"
        Me.ToolStripMenuItem533.Size = New System.Drawing.Size(121, 6)
        '
        'AssetsToolStripMenuItem3
        '
        Me.AssetsToolStripMenuItem3.Name = "AssetsToolStripMenuItem3"
        Me.AssetsToolStripMenuItem3.Size = New System.Drawing.Size(124, 22)
        Me.AssetsToolStripMenuItem3.Text = "Assets"
        '
        'ToolStripMenuItem564
        '
        Me.ToolStripMenuItem564.Name = "ToolStripMenuItem564"
        Me.ToolStripMenuItem564.Size = New System.Drawing.Size(121, 6)
        '
        'LiabilitiesToolStripMenuItem4
        '
        Me.LiabilitiesToolStripMenuItem4.Name = "LiabilitiesToolStripMenuItem4"
        Me.LiabilitiesToolStripMenuItem4.Size = New System.Drawing.Size(124, 22)
        Me.LiabilitiesToolStripMenuItem4.Text = "Liabilities"
        '
        'ToolStripMenuItem572
        '
        Me.ToolStripMenuItem572.Name = "ToolStripMenuItem572"
        Me.ToolStripMenuItem572.Size = New System.Drawing.Size(121, 6)
        '
        'ToolStripMenuItem530
        '
        Me.ToolStripMenuItem530.Name = "ToolStripMenuItem530"
        Me.ToolStripMenuItem530.Size = New System.Drawing.Size(204, 6)
        '
        'ToolStripMenuItemHotelManagementAdminLine
        '
        Me.ToolStripMenuItemHotelManagementAdminLine.Name = "ToolStripMenuItemHotelManagementAdminLine"
        Me.ToolStripMenuItemHotelManagementAdminLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemAirlineManagementAdmin
        '
        Me.ToolStripMenuItemAirlineManagementAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem209, Me.EditPaymentCollectionToolStripMenuItem1, Me.ToolStripMenuItem379, Me.EditMailParcelToolStripMenuItem, Me.ToolStripMenuItem216, Me.EditFundTransferToolStripMenuItem, Me.ToolStripMenuItem289, Me.EditFundDepositToolStripMenuItem, Me.ToolStripMenuItem311, Me.EditCollectionEntryToolStripMenuItem, Me.ToolStripMenuItem282, Me.EditBankDepositToolStripMenuItem, Me.ToolStripMenuItem283, Me.EditInvoiceEntryToolStripMenuItem, Me.ToolStripMenuItem137, Me.EditInvoiceAtCreateInvoiceToolStripMenuItem, Me.ToolStripMenuItem400, Me.SendSMSToolStripMenuItem, Me.ToolStripMenuItem391, Me.VoidInvoiceToolStripMenuItem, Me.ToolStripMenuItem500, Me.AccountsToolStripMenuItem12, Me.ToolStripMenuItem534})
        Me.ToolStripMenuItemAirlineManagementAdmin.Name = "ToolStripMenuItemAirlineManagementAdmin"
        Me.ToolStripMenuItemAirlineManagementAdmin.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemAirlineManagementAdmin.Text = "Airline Management"
        '
        'ToolStripMenuItem209
        '
        Me.ToolStripMenuItem209.Name = "ToolStripMenuItem209"
        Me.ToolStripMenuItem209.Size = New System.Drawing.Size(240, 6)
        '
        'EditPaymentCollectionToolStripMenuItem1
        '
        Me.EditPaymentCollectionToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem380, Me.EBTToolStripMenuItem1, Me.ToolStripMenuItem381, Me.MRToolStripMenuItem1, Me.ToolStripMenuItem382, Me.MPToolStripMenuItem, Me.ToolStripMenuItem383, Me.ICToolStripMenuItem, Me.ToolStripMenuItem386})
        Me.EditPaymentCollectionToolStripMenuItem1.Name = "EditPaymentCollectionToolStripMenuItem1"
        Me.EditPaymentCollectionToolStripMenuItem1.Size = New System.Drawing.Size(243, 22)
        Me.EditPaymentCollectionToolStripMenuItem1.Text = "Edit Payment Collection"
        '
        'ToolStripMenuItem380
        '
        Me.ToolStripMenuItem380.Name = "ToolStripMenuItem380"
        Me.ToolStripMenuItem380.Size = New System.Drawing.Size(89, 6)
        '
        'EBTToolStripMenuItem1
        '
        Me.EBTToolStripMenuItem1.Name = "EBTToolStripMenuItem1"
        Me.EBTToolStripMenuItem1.Size = New System.Drawing.Size(92, 22)
        Me.EBTToolStripMenuItem1.Text = "EBT"
        '
        'ToolStripMenuItem381
        '
        Me.ToolStripMenuItem381.Name = "ToolStripMenuItem381"
        Me.ToolStripMenuItem381.Size = New System.Drawing.Size(89, 6)
        '
        'MRToolStripMenuItem1
        '
        Me.MRToolStripMenuItem1.Name = "MRToolStripMenuItem1"
        Me.MRToolStripMenuItem1.Size = New System.Drawing.Size(92, 22)
        Me.MRToolStripMenuItem1.Text = "MR"
        '
        'ToolStripMenuItem382
        '
        Me.ToolStripMenuItem382.Name = "ToolStripMenuItem382"
        Me.ToolStripMenuItem382.Size = New System.Drawing.Size(89, 6)
        '
        'MPToolStripMenuItem
        '
        Me.MPToolStripMenuItem.Name = "MPToolStripMenuItem"
        Me.MPToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.MPToolStripMenuItem.Text = "MP"
        '
        'ToolStripMenuItem383
        '
        Me.ToolStripMenuItem383.Name = "ToolStripMenuItem383"
        Me.ToolStripMenuItem383.Size = New System.Drawing.Size(89, 6)
        '
        'ICToolStripMenuItem
        '
        Me.ICToolStripMenuItem.Name = "ICToolStripMenuItem"
        Me.ICToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ICToolStripMenuItem.Text = "IC"
        '
        'ToolStripMenuItem386
        '
        Me.ToolStripMenuItem386.Name = "ToolStripMenuItem386"
        Me.ToolStripMenuItem386.Size = New System.Drawing.Size(89, 6)
        '
        'ToolStripMenuItem379
        '
        Me.ToolStripMenuItem379.Name = "ToolStripMenuItem379"
        Me.ToolStripMenuItem379.Size = New System.Drawing.Size(240, 6)
        '
        'EditMailParcelToolStripMenuItem
        '
        Me.EditMailParcelToolStripMenuItem.Name = "EditMailParcelToolStripMenuItem"
        Me.EditMailParcelToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EditMailParcelToolStripMenuItem.Text = "Edit Mail Parcel"
        '
        'ToolStripMenuItem216
        '
        Me.ToolStripMenuItem216.Name = "ToolStripMenuItem216"
        Me.ToolStripMenuItem216.Size = New System.Drawing.Size(240, 6)
        '
        'EditFundTransferToolStripMenuItem
        '
        Me.EditFundTransferToolStripMenuItem.Name = "EditFundTransferToolStripMenuItem"
        Me.EditFundTransferToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EditFundTransferToolStripMenuItem.Text = "Edit Fund Transfer"
        '
        'ToolStripMenuItem289
        '
        Me.ToolStripMenuItem289.Name = "ToolStripMenuItem289"
        Me.ToolStripMenuItem289.Size = New System.Drawing.Size(240, 6)
        '
        'EditFundDepositToolStripMenuItem
        '
        Me.EditFundDepositToolStripMenuItem.Name = "EditFundDepositToolStripMenuItem"
        Me.EditFundDepositToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EditFundDepositToolStripMenuItem.Text = "Edit Fund Deposit"
        '
        'ToolStripMenuItem311
        '
        Me.ToolStripMenuItem311.Name = "ToolStripMenuItem311"
        Me.ToolStripMenuItem311.Size = New System.Drawing.Size(240, 6)
        '
        'EditCollectionEntryToolStripMenuItem
        '
        Me.EditCollectionEntryToolStripMenuItem.Name = "EditCollectionEntryToolStripMenuItem"
        Me.EditCollectionEntryToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EditCollectionEntryToolStripMenuItem.Text = "Edit Collection Entry/Settlement"
        '
        'ToolStripMenuItem282
        '
        Me.ToolStripMenuItem282.Name = "ToolStripMenuItem282"
        Me.ToolStripMenuItem282.Size = New System.Drawing.Size(240, 6)
        '
        'EditBankDepositToolStripMenuItem
        '
        Me.EditBankDepositToolStripMenuItem.Name = "EditBankDepositToolStripMenuItem"
        Me.EditBankDepositToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EditBankDepositToolStripMenuItem.Text = "Edit Bank Deposit"
        '
        'ToolStripMenuItem283
        '
        Me.ToolStripMenuItem283.Name = "ToolStripMenuItem283"
        Me.ToolStripMenuItem283.Size = New System.Drawing.Size(240, 6)
        '
        'EditInvoiceEntryToolStripMenuItem
        '
        Me.EditInvoiceEntryToolStripMenuItem.Name = "EditInvoiceEntryToolStripMenuItem"
        Me.EditInvoiceEntryToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EditInvoiceEntryToolStripMenuItem.Text = "Edit Invoice Entry"
        '
        'ToolStripMenuItem137
        '
        Me.ToolStripMenuItem137.Name = "ToolStripMenuItem137"
        Me.ToolStripMenuItem137.Size = New System.Drawing.Size(240, 6)
        '
        'EditInvoiceAtCreateInvoiceToolStripMenuItem
        '
        Me.EditInvoiceAtCreateInvoiceToolStripMenuItem.Name = "EditInvoiceAtCreateInvoiceToolStripMenuItem"
        Me.EditInvoiceAtCreateInvoiceToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.EditInvoiceAtCreateInvoiceToolStripMenuItem.Text = "Edit Invoice at Create Invoice"
        '
        'ToolStripMenuItem400
        '
        Me.ToolStripMenuItem400.Name = "ToolStripMenuItem400"
        Me.ToolStripMenuItem400.Size = New System.Drawing.Size(240, 6)
        '
        'SendSMSToolStripMenuItem
        '
        Me.SendSMSToolStripMenuItem.Name = "SendSMSToolStripMenuItem"
        Me.SendSMSToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SendSMSToolStripMenuItem.Text = "Send SMS"
        '
        'ToolStripMenuItem391
        '
        Me.ToolStripMenuItem391.Name = "ToolStripMenuItem391"
        Me.ToolStripMenuItem391.Size = New System.Drawing.Size(240, 6)
        '
        'VoidInvoiceToolStripMenuItem
        '
        Me.VoidInvoiceToolStripMenuItem.Name = "VoidInvoiceToolStripMenuItem"
        Me.VoidInvoiceToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.VoidInvoiceToolStripMenuItem.Text = "Void Invoice"
        '
        'ToolStripMenuItem500
        '
        Me.ToolStripMenuItem500.Name = "ToolStripMenuItem500"
        Me.ToolStripMenuItem500.Size = New System.Drawing.Size(240, 6)
        '
        'AccountsToolStripMenuItem12
        '
        Me.AccountsToolStripMenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem535, Me.RevenuesToolStripMenuItem5, Me.ToolStripMenuItem536, Me.ExpensesToolStripMenuItem6, Me.ToolStripMenuItem537, Me.AssetsToolStripMenuItem4, Me.ToolStripMenuItem565, Me.LiabilitiesToolStripMenuItem5, Me.ToolStripMenuItem573})
        Me.AccountsToolStripMenuItem12.Name = "AccountsToolStripMenuItem12"
        Me.AccountsToolStripMenuItem12.Size = New System.Drawing.Size(243, 22)
        Me.AccountsToolStripMenuItem12.Text = "Accounts"
        '
        'ToolStripMenuItem535
        '
        Me.ToolStripMenuItem535.Name = "ToolStripMenuItem535"
        Me.ToolStripMenuItem535.Size = New System.Drawing.Size(121, 6)
        '
        'RevenuesToolStripMenuItem5
        '
        Me.RevenuesToolStripMenuItem5.Name = "RevenuesToolStripMenuItem5"
        Me.RevenuesToolStripMenuItem5.Size = New System.Drawing.Size(124, 22)
        Me.RevenuesToolStripMenuItem5.Text = "Revenues"
        '
        'ToolStripMenuItem536
        '
        Me.ToolStripMenuItem536.Name = "ToolStripMenuItem536"
        Me.ToolStripMenuItem536.Size = New System.Drawing.Size(121, 6)
        '
        'ExpensesToolStripMenuItem6
        '
        Me.ExpensesToolStripMenuItem6.Name = "ExpensesToolStripMenuItem6"
        Me.ExpensesToolStripMenuItem6.Size = New System.Drawing.Size(124, 22)
        Me.ExpensesToolStripMenuItem6.Text = "Expenses"
        '
        'ToolStripMenuItem537
        '
        Me.ToolStripMenuItem537.Name = "ToolStripMenuItem537"
        Me.ToolStripMenuItem537.Size = New System.Drawing.Size(121, 6)
        '
        'AssetsToolStripMenuItem4
        '
        Me.AssetsToolStripMenuItem4.Name = "AssetsToolStripMenuItem4"
        Me.AssetsToolStripMenuItem4.Size = New System.Drawing.Size(124, 22)
        Me.AssetsToolStripMenuItem4.Text = "Assets"
        '
        'ToolStripMenuItem565
        '
        Me.ToolStripMenuItem565.Name = "ToolStripMenuItem565"
        Me.ToolStripMenuItem565.Size = New System.Drawing.Size(121, 6)
        '
        'LiabilitiesToolStripMenuItem5
        '
        Me.LiabilitiesToolStripMenuItem5.Name = "LiabilitiesToolStripMenuItem5"
        Me.LiabilitiesToolStripMenuItem5.Size = New System.Drawing.Size(124, 22)
        Me.LiabilitiesToolStripMenuItem5.Text = "Liabilities"
        '
        'ToolStripMenuItem573
        '
        Me.ToolStripMenuItem573.Name = "ToolStripMenuItem573"
        Me.ToolStripMenuItem573.Size = New System.Drawing.Size(121, 6)
        '
        'ToolStripMenuItem534
        '
        Me.ToolStripMenuItem534.Name = "ToolStripMenuItem534"
        Me.ToolStripMenuItem534.Size = New System.Drawing.Size(240, 6)
        '
        'ToolStripMenuItemAirlineManagementAdminLine
        '
        Me.ToolStripMenuItemAirlineManagementAdminLine.Name = "ToolStripMenuItemAirlineManagementAdminLine"
        Me.ToolStripMenuItemAirlineManagementAdminLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemSCMAdmin
        '
        Me.ToolStripMenuItemSCMAdmin.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem343, Me.CuttingDistributionEditToolStripMenuItem, Me.ToolStripMenuItem344, Me.PlanApproveToolStripMenuItem, Me.ToolStripMenuItem402, Me.AccountsToolStripMenuItem6, Me.ToolStripMenuItem510})
        Me.ToolStripMenuItemSCMAdmin.Name = "ToolStripMenuItemSCMAdmin"
        Me.ToolStripMenuItemSCMAdmin.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemSCMAdmin.Text = "SCM"
        '
        'ToolStripMenuItem343
        '
        Me.ToolStripMenuItem343.Name = "ToolStripMenuItem343"
        Me.ToolStripMenuItem343.Size = New System.Drawing.Size(199, 6)
        '
        'CuttingDistributionEditToolStripMenuItem
        '
        Me.CuttingDistributionEditToolStripMenuItem.Name = "CuttingDistributionEditToolStripMenuItem"
        Me.CuttingDistributionEditToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.CuttingDistributionEditToolStripMenuItem.Text = "Cutting Distribution Edit"
        '
        'ToolStripMenuItem344
        '
        Me.ToolStripMenuItem344.Name = "ToolStripMenuItem344"
        Me.ToolStripMenuItem344.Size = New System.Drawing.Size(199, 6)
        '
        'PlanApproveToolStripMenuItem
        '
        Me.PlanApproveToolStripMenuItem.Name = "PlanApproveToolStripMenuItem"
        Me.PlanApproveToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.PlanApproveToolStripMenuItem.Text = "Plan Approve"
        '
        'ToolStripMenuItem402
        '
        Me.ToolStripMenuItem402.Name = "ToolStripMenuItem402"
        Me.ToolStripMenuItem402.Size = New System.Drawing.Size(199, 6)
        '
        'AccountsToolStripMenuItem6
        '
        Me.AccountsToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem511, Me.RevenuesToolStripMenuItem, Me.ToolStripMenuItem512, Me.ExpensesToolStripMenuItem, Me.ToolStripMenuItem513, Me.AssetsToolStripMenuItem5, Me.ToolStripMenuItem566, Me.LiabilitiesToolStripMenuItem6, Me.ToolStripMenuItem574})
        Me.AccountsToolStripMenuItem6.Name = "AccountsToolStripMenuItem6"
        Me.AccountsToolStripMenuItem6.Size = New System.Drawing.Size(202, 22)
        Me.AccountsToolStripMenuItem6.Text = "Accounts"
        '
        'ToolStripMenuItem511
        '
        Me.ToolStripMenuItem511.Name = "ToolStripMenuItem511"
        Me.ToolStripMenuItem511.Size = New System.Drawing.Size(121, 6)
        '
        'RevenuesToolStripMenuItem
        '
        Me.RevenuesToolStripMenuItem.Name = "RevenuesToolStripMenuItem"
        Me.RevenuesToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.RevenuesToolStripMenuItem.Text = "Revenues"
        '
        'ToolStripMenuItem512
        '
        Me.ToolStripMenuItem512.Name = "ToolStripMenuItem512"
        Me.ToolStripMenuItem512.Size = New System.Drawing.Size(121, 6)
        '
        'ExpensesToolStripMenuItem
        '
        Me.ExpensesToolStripMenuItem.Name = "ExpensesToolStripMenuItem"
        Me.ExpensesToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.ExpensesToolStripMenuItem.Text = "Expenses"
        '
        'ToolStripMenuItem513
        '
        Me.ToolStripMenuItem513.Name = "ToolStripMenuItem513"
        Me.ToolStripMenuItem513.Size = New System.Drawing.Size(121, 6)
        '
        'AssetsToolStripMenuItem5
        '
        Me.AssetsToolStripMenuItem5.Name = "AssetsToolStripMenuItem5"
        Me.AssetsToolStripMenuItem5.Size = New System.Drawing.Size(124, 22)
        Me.AssetsToolStripMenuItem5.Text = "Assets"
        '
        'ToolStripMenuItem566
        '
        Me.ToolStripMenuItem566.Name = "ToolStripMenuItem566"
        Me.ToolStripMenuItem566.Size = New System.Drawing.Size(121, 6)
        '
        'LiabilitiesToolStripMenuItem6
        '
        Me.LiabilitiesToolStripMenuItem6.Name = "LiabilitiesToolStripMenuItem6"
        Me.LiabilitiesToolStripMenuItem6.Size = New System.Drawing.Size(124, 22)
        Me.LiabilitiesToolStripMenuItem6.Text = "Liabilities"
        '
        'ToolStripMenuItem574
        '
        Me.ToolStripMenuItem574.Name = "ToolStripMenuItem574"
        Me.ToolStripMenuItem574.Size = New System.Drawing.Size(121, 6)
        '
        'ToolStripMenuItem510
        '
        Me.ToolStripMenuItem510.Name = "ToolStripMenuItem510"
        Me.ToolStripMenuItem510.Size = New System.Drawing.Size(199, 6)
        '
        'ToolStripMenuItemSCMAdminLine
        '
        Me.ToolStripMenuItemSCMAdminLine.Name = "ToolStripMenuItemSCMAdminLine"
        Me.ToolStripMenuItemSCMAdminLine.Size = New System.Drawing.Size(236, 6)
        '
        'CleanTemporaryDataToolStripMenuItem
        '
        Me.CleanTemporaryDataToolStripMenuItem.Name = "CleanTemporaryDataToolStripMenuItem"
        Me.CleanTemporaryDataToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.CleanTemporaryDataToolStripMenuItem.Text = "Clean Temporary Data"
        '
        'ToolStripMenuItem288
        '
        Me.ToolStripMenuItem288.Name = "ToolStripMenuItem288"
        Me.ToolStripMenuItem288.Size = New System.Drawing.Size(236, 6)
        '
        'MenuItemManagementDashboard
        '
        Me.MenuItemManagementDashboard.Name = "MenuItemManagementDashboard"
        Me.MenuItemManagementDashboard.Size = New System.Drawing.Size(239, 22)
        Me.MenuItemManagementDashboard.Text = "Management Dashboard"
        '
        'ToolStripMenuItem318
        '
        Me.ToolStripMenuItem318.Name = "ToolStripMenuItem318"
        Me.ToolStripMenuItem318.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemHotelManagement
        '
        Me.ToolStripMenuItemHotelManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem162, Me.PropertyReservationToolStripMenuItem, Me.ToolStripMenuItem186, Me.ReservationToolStripMenuItem, Me.ToolStripMenuItem163, Me.RestaurantFoodSaleToolStripMenuItem, Me.ToolStripMenuItem175, Me.ToolStripMenuItemHotelReports, Me.ToolStripMenuItem168, Me.MenuItemAccountsHotel, Me.ToolStripMenuItem538})
        Me.ToolStripMenuItemHotelManagement.Name = "ToolStripMenuItemHotelManagement"
        Me.ToolStripMenuItemHotelManagement.Size = New System.Drawing.Size(172, 20)
        Me.ToolStripMenuItemHotelManagement.Text = "Property/Hotel Management"
        '
        'ToolStripMenuItem162
        '
        Me.ToolStripMenuItem162.Name = "ToolStripMenuItem162"
        Me.ToolStripMenuItem162.Size = New System.Drawing.Size(181, 6)
        '
        'PropertyReservationToolStripMenuItem
        '
        Me.PropertyReservationToolStripMenuItem.Name = "PropertyReservationToolStripMenuItem"
        Me.PropertyReservationToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PropertyReservationToolStripMenuItem.Text = "Property Rent"
        '
        'ToolStripMenuItem186
        '
        Me.ToolStripMenuItem186.Name = "ToolStripMenuItem186"
        Me.ToolStripMenuItem186.Size = New System.Drawing.Size(181, 6)
        '
        'ReservationToolStripMenuItem
        '
        Me.ReservationToolStripMenuItem.Name = "ReservationToolStripMenuItem"
        Me.ReservationToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ReservationToolStripMenuItem.Text = "Hotel Reservation"
        '
        'ToolStripMenuItem163
        '
        Me.ToolStripMenuItem163.Name = "ToolStripMenuItem163"
        Me.ToolStripMenuItem163.Size = New System.Drawing.Size(181, 6)
        '
        'RestaurantFoodSaleToolStripMenuItem
        '
        Me.RestaurantFoodSaleToolStripMenuItem.Name = "RestaurantFoodSaleToolStripMenuItem"
        Me.RestaurantFoodSaleToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.RestaurantFoodSaleToolStripMenuItem.Text = "Restaurant Food Sale"
        '
        'ToolStripMenuItem175
        '
        Me.ToolStripMenuItem175.Name = "ToolStripMenuItem175"
        Me.ToolStripMenuItem175.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItemHotelReports
        '
        Me.ToolStripMenuItemHotelReports.Name = "ToolStripMenuItemHotelReports"
        Me.ToolStripMenuItemHotelReports.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItemHotelReports.Text = "Reports"
        '
        'ToolStripMenuItem168
        '
        Me.ToolStripMenuItem168.Name = "ToolStripMenuItem168"
        Me.ToolStripMenuItem168.Size = New System.Drawing.Size(181, 6)
        '
        'MenuItemAccountsHotel
        '
        Me.MenuItemAccountsHotel.Name = "MenuItemAccountsHotel"
        Me.MenuItemAccountsHotel.Size = New System.Drawing.Size(184, 22)
        Me.MenuItemAccountsHotel.Text = "Accounts"
        '
        'ToolStripMenuItem538
        '
        Me.ToolStripMenuItem538.Name = "ToolStripMenuItem538"
        Me.ToolStripMenuItem538.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItemSetting
        '
        Me.ToolStripMenuItemSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem65, Me.PrinterToolStripMenuItem, Me.ToolStripMenuItem69})
        Me.ToolStripMenuItemSetting.Name = "ToolStripMenuItemSetting"
        Me.ToolStripMenuItemSetting.Size = New System.Drawing.Size(59, 20)
        Me.ToolStripMenuItemSetting.Text = "&Devices"
        '
        'ToolStripMenuItem65
        '
        Me.ToolStripMenuItem65.Name = "ToolStripMenuItem65"
        Me.ToolStripMenuItem65.Size = New System.Drawing.Size(106, 6)
        '
        'PrinterToolStripMenuItem
        '
        Me.PrinterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem66, Me.POSPrinterToolStripMenuItem, Me.ToolStripMenuItem67, Me.RegularPrinterToolStripMenuItem, Me.ToolStripMenuItem68, Me.BarCodePrinterToolStripMenuItem, Me.ToolStripMenuItem6, Me.TagPrinterToolStripMenuItem, Me.ToolStripMenuItem11})
        Me.PrinterToolStripMenuItem.Name = "PrinterToolStripMenuItem"
        Me.PrinterToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.PrinterToolStripMenuItem.Text = "Printer"
        '
        'ToolStripMenuItem66
        '
        Me.ToolStripMenuItem66.Name = "ToolStripMenuItem66"
        Me.ToolStripMenuItem66.Size = New System.Drawing.Size(154, 6)
        '
        'POSPrinterToolStripMenuItem
        '
        Me.POSPrinterToolStripMenuItem.Name = "POSPrinterToolStripMenuItem"
        Me.POSPrinterToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.POSPrinterToolStripMenuItem.Text = "POS Printer"
        '
        'ToolStripMenuItem67
        '
        Me.ToolStripMenuItem67.Name = "ToolStripMenuItem67"
        Me.ToolStripMenuItem67.Size = New System.Drawing.Size(154, 6)
        '
        'RegularPrinterToolStripMenuItem
        '
        Me.RegularPrinterToolStripMenuItem.Name = "RegularPrinterToolStripMenuItem"
        Me.RegularPrinterToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.RegularPrinterToolStripMenuItem.Text = "Regular Printer"
        '
        'ToolStripMenuItem68
        '
        Me.ToolStripMenuItem68.Name = "ToolStripMenuItem68"
        Me.ToolStripMenuItem68.Size = New System.Drawing.Size(154, 6)
        '
        'BarCodePrinterToolStripMenuItem
        '
        Me.BarCodePrinterToolStripMenuItem.Name = "BarCodePrinterToolStripMenuItem"
        Me.BarCodePrinterToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.BarCodePrinterToolStripMenuItem.Text = "BarCode Printer"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(154, 6)
        '
        'TagPrinterToolStripMenuItem
        '
        Me.TagPrinterToolStripMenuItem.Name = "TagPrinterToolStripMenuItem"
        Me.TagPrinterToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.TagPrinterToolStripMenuItem.Text = "Tag Printer"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(154, 6)
        '
        'ToolStripMenuItem69
        '
        Me.ToolStripMenuItem69.Name = "ToolStripMenuItem69"
        Me.ToolStripMenuItem69.Size = New System.Drawing.Size(106, 6)
        '
        'ToolStripMenuItemOthers
        '
        Me.ToolStripMenuItemOthers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem101, Me.ChangePasswordToolStripMenuItem1, Me.ToolStripMenuItem102, Me.MembershipToolStripMenuItem, Me.ToolStripMenuItem2, Me.MembersPaymentsToolStripMenuItem, Me.ToolStripMenuItem35, Me.CompanyFundInToolStripMenuItem, Me.ToolStripMenuItem106, Me.ReportsToolStripMenuItem4, Me.ToolStripMenuItem36, Me.DataBackupToolStripMenuItem, Me.ToolStripMenuItem185})
    End Sub

End Class
