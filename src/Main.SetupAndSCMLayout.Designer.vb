Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.SupportingItemsToolStripMenuItem.Text = "Supporting Items"
        '
        'ToolStripMenuItem160
        '
        Me.ToolStripMenuItem160.Name = "ToolStripMenuItem160"
        Me.ToolStripMenuItem160.Size = New System.Drawing.Size(172, 6)
        '
        'ToolStripMenuItem94
        '
        Me.ToolStripMenuItem94.Name = "ToolStripMenuItem94"
        Me.ToolStripMenuItem94.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingPMSDepartments
        '
        Me.MenuItemSettingPMSDepartments.Name = "MenuItemSettingPMSDepartments"
        Me.MenuItemSettingPMSDepartments.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingPMSDepartments.Text = "Departments"
        '
        'ToolStripMenuItem72
        '
        Me.ToolStripMenuItem72.Name = "ToolStripMenuItem72"
        Me.ToolStripMenuItem72.Size = New System.Drawing.Size(224, 6)
        '
        'MedicineToolStripMenuItem
        '
        Me.MedicineToolStripMenuItem.Name = "MedicineToolStripMenuItem"
        Me.MedicineToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.MedicineToolStripMenuItem.Text = "Medicine"
        '
        'ToolStripMenuItem196
        '
        Me.ToolStripMenuItem196.Name = "ToolStripMenuItem196"
        Me.ToolStripMenuItem196.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingPMSTest
        '
        Me.MenuItemSettingPMSTest.Name = "MenuItemSettingPMSTest"
        Me.MenuItemSettingPMSTest.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingPMSTest.Text = "Test"
        '
        'ToolStripMenuItem93
        '
        Me.ToolStripMenuItem93.Name = "ToolStripMenuItem93"
        Me.ToolStripMenuItem93.Size = New System.Drawing.Size(224, 6)
        '
        'AntibioticAndBacteriaToolStripMenuItem
        '
        Me.AntibioticAndBacteriaToolStripMenuItem.Name = "AntibioticAndBacteriaToolStripMenuItem"
        Me.AntibioticAndBacteriaToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.AntibioticAndBacteriaToolStripMenuItem.Text = "Antibiotic and Bacteria"
        '
        'ToolStripMenuItem191
        '
        Me.ToolStripMenuItem191.Name = "ToolStripMenuItem191"
        Me.ToolStripMenuItem191.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingPMSTestReport
        '
        Me.MenuItemSettingPMSTestReport.Name = "MenuItemSettingPMSTestReport"
        Me.MenuItemSettingPMSTestReport.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingPMSTestReport.Text = "Test Report"
        '
        'ToolStripMenuItem92
        '
        Me.ToolStripMenuItem92.Name = "ToolStripMenuItem92"
        Me.ToolStripMenuItem92.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingAccommodation
        '
        Me.MenuItemSettingAccommodation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem138, Me.IPDAccommodationToolStripMenuItem, Me.ToolStripMenuItem146, Me.IPDChargesToolStripMenuItem, Me.ToolStripMenuItem147})
        Me.MenuItemSettingAccommodation.Name = "MenuItemSettingAccommodation"
        Me.MenuItemSettingAccommodation.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingAccommodation.Text = "IPD"
        '
        'ToolStripMenuItem138
        '
        Me.ToolStripMenuItem138.Name = "ToolStripMenuItem138"
        Me.ToolStripMenuItem138.Size = New System.Drawing.Size(182, 6)
        '
        'IPDAccommodationToolStripMenuItem
        '
        Me.IPDAccommodationToolStripMenuItem.Name = "IPDAccommodationToolStripMenuItem"
        Me.IPDAccommodationToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.IPDAccommodationToolStripMenuItem.Text = "IPD Accommodation"
        '
        'ToolStripMenuItem146
        '
        Me.ToolStripMenuItem146.Name = "ToolStripMenuItem146"
        Me.ToolStripMenuItem146.Size = New System.Drawing.Size(182, 6)
        '
        'IPDChargesToolStripMenuItem
        '
        Me.IPDChargesToolStripMenuItem.Name = "IPDChargesToolStripMenuItem"
        Me.IPDChargesToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.IPDChargesToolStripMenuItem.Text = "IPD Charges"
        '
        'ToolStripMenuItem147
        '
        Me.ToolStripMenuItem147.Name = "ToolStripMenuItem147"
        Me.ToolStripMenuItem147.Size = New System.Drawing.Size(182, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingB2BSetup
        '
        Me.MenuItemSettingB2BSetup.Name = "MenuItemSettingB2BSetup"
        Me.MenuItemSettingB2BSetup.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingB2BSetup.Text = "B2B Facility Setup"
        '
        'ToolStripMenuItem117
        '
        Me.ToolStripMenuItem117.Name = "ToolStripMenuItem117"
        Me.ToolStripMenuItem117.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingReports
        '
        Me.MenuItemSettingReports.Name = "MenuItemSettingReports"
        Me.MenuItemSettingReports.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingReports.Text = "Reports"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingPMSForms
        '
        Me.MenuItemSettingPMSForms.Name = "MenuItemSettingPMSForms"
        Me.MenuItemSettingPMSForms.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingPMSForms.Text = "Forms"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingHealthCardFacility
        '
        Me.MenuItemSettingHealthCardFacility.Name = "MenuItemSettingHealthCardFacility"
        Me.MenuItemSettingHealthCardFacility.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingHealthCardFacility.Text = "Patient Card Facility"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(224, 6)
        '
        'LISAssayListToolStripMenuItem
        '
        Me.LISAssayListToolStripMenuItem.Name = "LISAssayListToolStripMenuItem"
        Me.LISAssayListToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.LISAssayListToolStripMenuItem.Text = "LIS Assay List (For Test Order)"
        '
        'ToolStripMenuItem83
        '
        Me.ToolStripMenuItem83.Name = "ToolStripMenuItem83"
        Me.ToolStripMenuItem83.Size = New System.Drawing.Size(224, 6)
        '
        'DoctorConsultancyFeesToolStripMenuItem
        '
        Me.DoctorConsultancyFeesToolStripMenuItem.Name = "DoctorConsultancyFeesToolStripMenuItem"
        Me.DoctorConsultancyFeesToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.DoctorConsultancyFeesToolStripMenuItem.Text = "Doctor Consultancy Fees"
        '
        'ToolStripMenuItem164
        '
        Me.ToolStripMenuItem164.Name = "ToolStripMenuItem164"
        Me.ToolStripMenuItem164.Size = New System.Drawing.Size(224, 6)
        '
        'SMSMessageListToolStripMenuItem
        '
        Me.SMSMessageListToolStripMenuItem.Name = "SMSMessageListToolStripMenuItem"
        Me.SMSMessageListToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.SMSMessageListToolStripMenuItem.Text = "SMS Message List"
        '
        'ToolStripMenuItem115
        '
        Me.ToolStripMenuItem115.Name = "ToolStripMenuItem115"
        Me.ToolStripMenuItem115.Size = New System.Drawing.Size(224, 6)
        '
        'AmbulanceToolStripMenuItem
        '
        Me.AmbulanceToolStripMenuItem.Name = "AmbulanceToolStripMenuItem"
        Me.AmbulanceToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.AmbulanceToolStripMenuItem.Text = "Ambulance"
        '
        'ToolStripMenuItem132
        '
        Me.ToolStripMenuItem132.Name = "ToolStripMenuItem132"
        Me.ToolStripMenuItem132.Size = New System.Drawing.Size(224, 6)
        '
        'ExpenseHeadToolStripMenuItem1
        '
        Me.ExpenseHeadToolStripMenuItem1.Name = "ExpenseHeadToolStripMenuItem1"
        Me.ExpenseHeadToolStripMenuItem1.Size = New System.Drawing.Size(227, 22)
        Me.ExpenseHeadToolStripMenuItem1.Text = "Accounts Head"
        '
        'ToolStripMenuItem501
        '
        Me.ToolStripMenuItem501.Name = "ToolStripMenuItem501"
        Me.ToolStripMenuItem501.Size = New System.Drawing.Size(224, 6)
        '
        'BudgetHeadToolStripMenuItem
        '
        Me.BudgetHeadToolStripMenuItem.Name = "BudgetHeadToolStripMenuItem"
        Me.BudgetHeadToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.BudgetHeadToolStripMenuItem.Text = "Budget Head "
        '
        'ToolStripMenuItem548
        '
        Me.ToolStripMenuItem548.Name = "ToolStripMenuItem548"
        Me.ToolStripMenuItem548.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingPMSDefaultSetting
        '
        Me.MenuItemSettingPMSDefaultSetting.Name = "MenuItemSettingPMSDefaultSetting"
        Me.MenuItemSettingPMSDefaultSetting.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingPMSDefaultSetting.Text = "Default Setting"
        '
        'ToolStripMenuItem312
        '
        Me.ToolStripMenuItem312.Name = "ToolStripMenuItem312"
        Me.ToolStripMenuItem312.Size = New System.Drawing.Size(224, 6)
        '
        'ToolStripMenuItemPatientManagementSetupLine
        '
        Me.ToolStripMenuItemPatientManagementSetupLine.Name = "ToolStripMenuItemPatientManagementSetupLine"
        Me.ToolStripMenuItemPatientManagementSetupLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemStudentManagementSetup
        '
        Me.ToolStripMenuItemStudentManagementSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.MenuItemSettingStudentAcademicInfo, Me.ToolStripMenuItem7, Me.MenuItemSettingStudentSubjects, Me.ToolStripMenuItem108, Me.MenuItemSettingStudentAcademicRegistration, Me.ToolStripMenuItem44, Me.StudentBillParticularsToolStripMenuItem, Me.ToolStripMenuItem118, Me.MenuItemSettingStudentReports, Me.ToolStripMenuItem110, Me.AccountsHeadToolStripMenuItem, Me.ToolStripMenuItem503, Me.MenuItemSettingStudentDefaultSetting, Me.ToolStripMenuItem165})
        Me.ToolStripMenuItemStudentManagementSetup.Name = "ToolStripMenuItemStudentManagementSetup"
        Me.ToolStripMenuItemStudentManagementSetup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemStudentManagementSetup.Text = "Student Management"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(236, 6)
        '
        'MenuItemSettingStudentAcademicInfo
        '
        Me.MenuItemSettingStudentAcademicInfo.Name = "MenuItemSettingStudentAcademicInfo"
        Me.MenuItemSettingStudentAcademicInfo.Size = New System.Drawing.Size(239, 22)
        Me.MenuItemSettingStudentAcademicInfo.Text = "Institute Academic Information"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(236, 6)
        '
        'MenuItemSettingStudentSubjects
        '
        Me.MenuItemSettingStudentSubjects.Name = "MenuItemSettingStudentSubjects"
        Me.MenuItemSettingStudentSubjects.Size = New System.Drawing.Size(239, 22)
        Me.MenuItemSettingStudentSubjects.Text = "Subjects"
        '
        'ToolStripMenuItem108
        '
        Me.ToolStripMenuItem108.Name = "ToolStripMenuItem108"
        Me.ToolStripMenuItem108.Size = New System.Drawing.Size(236, 6)
        '
        'MenuItemSettingStudentAcademicRegistration
        '
        Me.MenuItemSettingStudentAcademicRegistration.Name = "MenuItemSettingStudentAcademicRegistration"
        Me.MenuItemSettingStudentAcademicRegistration.Size = New System.Drawing.Size(239, 22)
        Me.MenuItemSettingStudentAcademicRegistration.Text = "Academic Registration"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(236, 6)
        '
        'StudentBillParticularsToolStripMenuItem
        '
        Me.StudentBillParticularsToolStripMenuItem.Name = "StudentBillParticularsToolStripMenuItem"
        Me.StudentBillParticularsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.StudentBillParticularsToolStripMenuItem.Text = "Student Bill Particulars"
        '
        'ToolStripMenuItem118
        '
        Me.ToolStripMenuItem118.Name = "ToolStripMenuItem118"
        Me.ToolStripMenuItem118.Size = New System.Drawing.Size(236, 6)
        '
        'MenuItemSettingStudentReports
        '
        Me.MenuItemSettingStudentReports.Name = "MenuItemSettingStudentReports"
        Me.MenuItemSettingStudentReports.Size = New System.Drawing.Size(239, 22)
        Me.MenuItemSettingStudentReports.Text = "Reports"
        '
        'ToolStripMenuItem110
        '
        Me.ToolStripMenuItem110.Name = "ToolStripMenuItem110"
        Me.ToolStripMenuItem110.Size = New System.Drawing.Size(236, 6)
        '
        'AccountsHeadToolStripMenuItem
        '
        Me.AccountsHeadToolStripMenuItem.Name = "AccountsHeadToolStripMenuItem"
        Me.AccountsHeadToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.AccountsHeadToolStripMenuItem.Text = "Accounts Head"
        '
        'ToolStripMenuItem503
        '
        Me.ToolStripMenuItem503.Name = "ToolStripMenuItem503"
        Me.ToolStripMenuItem503.Size = New System.Drawing.Size(236, 6)
        '
        'MenuItemSettingStudentDefaultSetting
        '
        Me.MenuItemSettingStudentDefaultSetting.Name = "MenuItemSettingStudentDefaultSetting"
        Me.MenuItemSettingStudentDefaultSetting.Size = New System.Drawing.Size(239, 22)
        Me.MenuItemSettingStudentDefaultSetting.Text = "Default Setting"
        '
        'ToolStripMenuItem165
        '
        Me.ToolStripMenuItem165.Name = "ToolStripMenuItem165"
        Me.ToolStripMenuItem165.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemStudentManagementSetupLine
        '
        Me.ToolStripMenuItemStudentManagementSetupLine.Name = "ToolStripMenuItemStudentManagementSetupLine"
        Me.ToolStripMenuItemStudentManagementSetupLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemInventoryManagementSetup
        '
        Me.ToolStripMenuItemInventoryManagementSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem25, Me.MenuItemSettingInventoryProduct, Me.ToolStripMenuItem37, Me.InventoryPackagesToolStripMenuItem, Me.ToolStripMenuItem40, Me.ServeByToolStripMenuItem, Me.ToolStripMenuItem20, Me.MenuItemSettingInventorySaleOffer, Me.ToolStripMenuItem38, Me.MenuItemSettingInventoryIngredience, Me.ToolStripMenuItem46, Me.MenuItemSettingInventoryReports, Me.ToolStripMenuItem95, Me.SMSMessagesListToolStripMenuItem, Me.ToolStripMenuItem149, Me.CustomerInvoiceSettingToolStripMenuItem, Me.ToolStripMenuItem131, Me.FormsToolStripMenuItem1, Me.ToolStripMenuItem473, Me.ExpenseHeadToolStripMenuItem, Me.ToolStripMenuItem499, Me.MenuItemSettingInventoryDefaultSetting, Me.ToolStripMenuItem113})
        Me.ToolStripMenuItemInventoryManagementSetup.Name = "ToolStripMenuItemInventoryManagementSetup"
        Me.ToolStripMenuItemInventoryManagementSetup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemInventoryManagementSetup.Text = "Inventory Management"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(204, 6)
        '
        'MenuItemSettingInventoryProduct
        '
        Me.MenuItemSettingInventoryProduct.Name = "MenuItemSettingInventoryProduct"
        Me.MenuItemSettingInventoryProduct.Size = New System.Drawing.Size(207, 22)
        Me.MenuItemSettingInventoryProduct.Text = "Inventories"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(204, 6)
        '
        'InventoryPackagesToolStripMenuItem
        '
        Me.InventoryPackagesToolStripMenuItem.Name = "InventoryPackagesToolStripMenuItem"
        Me.InventoryPackagesToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.InventoryPackagesToolStripMenuItem.Text = "Inventory Packages"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(204, 6)
        '
        'ServeByToolStripMenuItem
        '
        Me.ServeByToolStripMenuItem.Name = "ServeByToolStripMenuItem"
        Me.ServeByToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ServeByToolStripMenuItem.Text = "Serve By"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(204, 6)
        '
        'MenuItemSettingInventorySaleOffer
        '
        Me.MenuItemSettingInventorySaleOffer.Name = "MenuItemSettingInventorySaleOffer"
        Me.MenuItemSettingInventorySaleOffer.Size = New System.Drawing.Size(207, 22)
        Me.MenuItemSettingInventorySaleOffer.Text = "Inventories Sale offer"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(204, 6)
        '
        'MenuItemSettingInventoryIngredience
        '
        Me.MenuItemSettingInventoryIngredience.Name = "MenuItemSettingInventoryIngredience"
        Me.MenuItemSettingInventoryIngredience.Size = New System.Drawing.Size(207, 22)
        Me.MenuItemSettingInventoryIngredience.Text = "Ingredience"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(204, 6)
        '
        'MenuItemSettingInventoryReports
        '
        Me.MenuItemSettingInventoryReports.Name = "MenuItemSettingInventoryReports"
        Me.MenuItemSettingInventoryReports.Size = New System.Drawing.Size(207, 22)
        Me.MenuItemSettingInventoryReports.Text = "Reports"
        '
        'ToolStripMenuItem95
        '
        Me.ToolStripMenuItem95.Name = "ToolStripMenuItem95"
        Me.ToolStripMenuItem95.Size = New System.Drawing.Size(204, 6)
        '
        'SMSMessagesListToolStripMenuItem
        '
        Me.SMSMessagesListToolStripMenuItem.Name = "SMSMessagesListToolStripMenuItem"
        Me.SMSMessagesListToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.SMSMessagesListToolStripMenuItem.Text = "SMS Messages List"
        '
        'ToolStripMenuItem149
        '
        Me.ToolStripMenuItem149.Name = "ToolStripMenuItem149"
        Me.ToolStripMenuItem149.Size = New System.Drawing.Size(204, 6)
        '
        'CustomerInvoiceSettingToolStripMenuItem
        '
        Me.CustomerInvoiceSettingToolStripMenuItem.Name = "CustomerInvoiceSettingToolStripMenuItem"
        Me.CustomerInvoiceSettingToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.CustomerInvoiceSettingToolStripMenuItem.Text = "Customer Invoice Setting"
        '
        'ToolStripMenuItem131
        '
        Me.ToolStripMenuItem131.Name = "ToolStripMenuItem131"
        Me.ToolStripMenuItem131.Size = New System.Drawing.Size(204, 6)
        '
        'FormsToolStripMenuItem1
        '
        Me.FormsToolStripMenuItem1.Name = "FormsToolStripMenuItem1"
        Me.FormsToolStripMenuItem1.Size = New System.Drawing.Size(207, 22)
        Me.FormsToolStripMenuItem1.Text = "Forms"
        '
        'ToolStripMenuItem473
        '
        Me.ToolStripMenuItem473.Name = "ToolStripMenuItem473"
        Me.ToolStripMenuItem473.Size = New System.Drawing.Size(204, 6)
        '
        'ExpenseHeadToolStripMenuItem
        '
        Me.ExpenseHeadToolStripMenuItem.Name = "ExpenseHeadToolStripMenuItem"
        Me.ExpenseHeadToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ExpenseHeadToolStripMenuItem.Text = "Accounts Head"
        '
        'ToolStripMenuItem499
        '
        Me.ToolStripMenuItem499.Name = "ToolStripMenuItem499"
        Me.ToolStripMenuItem499.Size = New System.Drawing.Size(204, 6)
        '
        'MenuItemSettingInventoryDefaultSetting
        '
        Me.MenuItemSettingInventoryDefaultSetting.Name = "MenuItemSettingInventoryDefaultSetting"
        Me.MenuItemSettingInventoryDefaultSetting.Size = New System.Drawing.Size(207, 22)
        Me.MenuItemSettingInventoryDefaultSetting.Text = "Default Setting"
        '
        'ToolStripMenuItem113
        '
        Me.ToolStripMenuItem113.Name = "ToolStripMenuItem113"
        Me.ToolStripMenuItem113.Size = New System.Drawing.Size(204, 6)
        '
        'ToolStripMenuItemInventoryManagementLine
        '
        Me.ToolStripMenuItemInventoryManagementLine.Name = "ToolStripMenuItemInventoryManagementLine"
        Me.ToolStripMenuItemInventoryManagementLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemOfficeManagementSetup
        '
        Me.ToolStripMenuItemOfficeManagementSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem63, Me.MenuItemSettingHRMMembers, Me.ToolStripMenuItem75, Me.JobToolStripMenuItem, Me.ToolStripMenuItem561, Me.MenuItemSettingHRMSalarySetup, Me.ToolStripMenuItem74, Me.EmployeeOTSetupToolStripMenuItem, Me.ToolStripMenuItem539, Me.ProductionBonusChartToolStripMenuItem, Me.ToolStripMenuItem578, Me.MenuItemSettingHRMReports, Me.ToolStripMenuItem96, Me.AccountsHeadToolStripMenuItem1, Me.ToolStripMenuItem504, Me.MenuItemSettingHRMDefaultSetting, Me.ToolStripMenuItem166})
        Me.ToolStripMenuItemOfficeManagementSetup.Name = "ToolStripMenuItemOfficeManagementSetup"
        Me.ToolStripMenuItemOfficeManagementSetup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemOfficeManagementSetup.Text = "Human Resource Management"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemSettingHRMMembers
        '
        Me.MenuItemSettingHRMMembers.Name = "MenuItemSettingHRMMembers"
        Me.MenuItemSettingHRMMembers.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemSettingHRMMembers.Text = "Members"
        '
        'ToolStripMenuItem75
        '
        Me.ToolStripMenuItem75.Name = "ToolStripMenuItem75"
        Me.ToolStripMenuItem75.Size = New System.Drawing.Size(198, 6)
        '
        'JobToolStripMenuItem
        '
        Me.JobToolStripMenuItem.Name = "JobToolStripMenuItem"
        Me.JobToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.JobToolStripMenuItem.Text = "Job Setup"
        '
        'ToolStripMenuItem561
        '
        Me.ToolStripMenuItem561.Name = "ToolStripMenuItem561"
        Me.ToolStripMenuItem561.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemSettingHRMSalarySetup
        '
        Me.MenuItemSettingHRMSalarySetup.Name = "MenuItemSettingHRMSalarySetup"
        Me.MenuItemSettingHRMSalarySetup.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemSettingHRMSalarySetup.Text = "Salary Setup"
        '
        'ToolStripMenuItem74
        '
        Me.ToolStripMenuItem74.Name = "ToolStripMenuItem74"
        Me.ToolStripMenuItem74.Size = New System.Drawing.Size(198, 6)
        '
        'EmployeeOTSetupToolStripMenuItem
        '
        Me.EmployeeOTSetupToolStripMenuItem.Name = "EmployeeOTSetupToolStripMenuItem"
        Me.EmployeeOTSetupToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.EmployeeOTSetupToolStripMenuItem.Text = "Employee OT Setup"
        '
        'ToolStripMenuItem539
        '
        Me.ToolStripMenuItem539.Name = "ToolStripMenuItem539"
        Me.ToolStripMenuItem539.Size = New System.Drawing.Size(198, 6)
        '
        'ProductionBonusChartToolStripMenuItem
        '
        Me.ProductionBonusChartToolStripMenuItem.Name = "ProductionBonusChartToolStripMenuItem"
        Me.ProductionBonusChartToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ProductionBonusChartToolStripMenuItem.Text = "Production Bonus Chart"
        '
        'ToolStripMenuItem578
        '
        Me.ToolStripMenuItem578.Name = "ToolStripMenuItem578"
        Me.ToolStripMenuItem578.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemSettingHRMReports
        '
        Me.MenuItemSettingHRMReports.Name = "MenuItemSettingHRMReports"
        Me.MenuItemSettingHRMReports.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemSettingHRMReports.Text = "Reports"
        '
        'ToolStripMenuItem96
        '
        Me.ToolStripMenuItem96.Name = "ToolStripMenuItem96"
        Me.ToolStripMenuItem96.Size = New System.Drawing.Size(198, 6)
        '
        'AccountsHeadToolStripMenuItem1
        '
        Me.AccountsHeadToolStripMenuItem1.Name = "AccountsHeadToolStripMenuItem1"
        Me.AccountsHeadToolStripMenuItem1.Size = New System.Drawing.Size(201, 22)
        Me.AccountsHeadToolStripMenuItem1.Text = "Accounts Head"
        '
        'ToolStripMenuItem504
        '
        Me.ToolStripMenuItem504.Name = "ToolStripMenuItem504"
        Me.ToolStripMenuItem504.Size = New System.Drawing.Size(198, 6)
        '
        'MenuItemSettingHRMDefaultSetting
        '
        Me.MenuItemSettingHRMDefaultSetting.Name = "MenuItemSettingHRMDefaultSetting"
        Me.MenuItemSettingHRMDefaultSetting.Size = New System.Drawing.Size(201, 22)
        Me.MenuItemSettingHRMDefaultSetting.Text = "Default Setting"
        '
        'ToolStripMenuItem166
        '
        Me.ToolStripMenuItem166.Name = "ToolStripMenuItem166"
        Me.ToolStripMenuItem166.Size = New System.Drawing.Size(198, 6)
        '
        'ToolStripMenuItemOfficeManagementSetupLine
        '
        Me.ToolStripMenuItemOfficeManagementSetupLine.Name = "ToolStripMenuItemOfficeManagementSetupLine"
        Me.ToolStripMenuItemOfficeManagementSetupLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemAccountsManagementSetup
        '
        Me.ToolStripMenuItemAccountsManagementSetup.Name = "ToolStripMenuItemAccountsManagementSetup"
        Me.ToolStripMenuItemAccountsManagementSetup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemAccountsManagementSetup.Text = "Accounts Management"
        '
        'ToolStripMenuItemAccountsManagementSetupLine
        '
        Me.ToolStripMenuItemAccountsManagementSetupLine.Name = "ToolStripMenuItemAccountsManagementSetupLine"
        Me.ToolStripMenuItemAccountsManagementSetupLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemHotelManagementSetup
        '
        Me.ToolStripMenuItemHotelManagementSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem91, Me.PropertiesToolStripMenuItem, Me.ToolStripMenuItem188, Me.PropertyChargesToolStripMenuItem, Me.ToolStripMenuItem190, Me.RoomsToolStripMenuItem, Me.ToolStripMenuItem161, Me.RestaurantFoodIngredienceToolStripMenuItem, Me.ToolStripMenuItem171, Me.RestaurantDiscountToolStripMenuItem, Me.ToolStripMenuItem173, Me.RestaurantTokenToolStripMenuItem, Me.ToolStripMenuItem174, Me.RestaurantFoodsToolStripMenuItem, Me.ToolStripMenuItem167, Me.ExpenseHeadToolStripMenuItem2, Me.ToolStripMenuItem502, Me.MenuItemSettingHotelDefaultSetting, Me.ToolStripMenuItem172})
        Me.ToolStripMenuItemHotelManagementSetup.Name = "ToolStripMenuItemHotelManagementSetup"
        Me.ToolStripMenuItemHotelManagementSetup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemHotelManagementSetup.Text = "Property/Hotel Management"
        '
        'ToolStripMenuItem91
        '
        Me.ToolStripMenuItem91.Name = "ToolStripMenuItem91"
        Me.ToolStripMenuItem91.Size = New System.Drawing.Size(222, 6)
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.PropertiesToolStripMenuItem.Text = "Properties"
        '
        'ToolStripMenuItem188
        '
        Me.ToolStripMenuItem188.Name = "ToolStripMenuItem188"
        Me.ToolStripMenuItem188.Size = New System.Drawing.Size(222, 6)
        '
        'PropertyChargesToolStripMenuItem
        '
        Me.PropertyChargesToolStripMenuItem.Name = "PropertyChargesToolStripMenuItem"
        Me.PropertyChargesToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.PropertyChargesToolStripMenuItem.Text = "Property Charges"
        '
        'ToolStripMenuItem190
        '
        Me.ToolStripMenuItem190.Name = "ToolStripMenuItem190"
        Me.ToolStripMenuItem190.Size = New System.Drawing.Size(222, 6)
        '
        'RoomsToolStripMenuItem
        '
        Me.RoomsToolStripMenuItem.Name = "RoomsToolStripMenuItem"
        Me.RoomsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RoomsToolStripMenuItem.Text = "Rooms"
        '
        'ToolStripMenuItem161
        '
        Me.ToolStripMenuItem161.Name = "ToolStripMenuItem161"
        Me.ToolStripMenuItem161.Size = New System.Drawing.Size(222, 6)
        '
        'RestaurantFoodIngredienceToolStripMenuItem
        '
        Me.RestaurantFoodIngredienceToolStripMenuItem.Name = "RestaurantFoodIngredienceToolStripMenuItem"
        Me.RestaurantFoodIngredienceToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RestaurantFoodIngredienceToolStripMenuItem.Text = "Restaurant Food Ingredience"
        '
        'ToolStripMenuItem171
        '
        Me.ToolStripMenuItem171.Name = "ToolStripMenuItem171"
        Me.ToolStripMenuItem171.Size = New System.Drawing.Size(222, 6)
        '
        'RestaurantDiscountToolStripMenuItem
        '
        Me.RestaurantDiscountToolStripMenuItem.Name = "RestaurantDiscountToolStripMenuItem"
        Me.RestaurantDiscountToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RestaurantDiscountToolStripMenuItem.Text = "Restaurant Discount"
        '
        'ToolStripMenuItem173
        '
        Me.ToolStripMenuItem173.Name = "ToolStripMenuItem173"
        Me.ToolStripMenuItem173.Size = New System.Drawing.Size(222, 6)
        '
        'RestaurantTokenToolStripMenuItem
        '
        Me.RestaurantTokenToolStripMenuItem.Name = "RestaurantTokenToolStripMenuItem"
        Me.RestaurantTokenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RestaurantTokenToolStripMenuItem.Text = "Restaurant Token"
        '
        'ToolStripMenuItem174
        '
        Me.ToolStripMenuItem174.Name = "ToolStripMenuItem174"
        Me.ToolStripMenuItem174.Size = New System.Drawing.Size(222, 6)
        '
        'RestaurantFoodsToolStripMenuItem
        '
        Me.RestaurantFoodsToolStripMenuItem.Name = "RestaurantFoodsToolStripMenuItem"
        Me.RestaurantFoodsToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RestaurantFoodsToolStripMenuItem.Text = "Restaurant Foods"
        '
        'ToolStripMenuItem167
        '
        Me.ToolStripMenuItem167.Name = "ToolStripMenuItem167"
        Me.ToolStripMenuItem167.Size = New System.Drawing.Size(222, 6)
        '
        'ExpenseHeadToolStripMenuItem2
        '
        Me.ExpenseHeadToolStripMenuItem2.Name = "ExpenseHeadToolStripMenuItem2"
        Me.ExpenseHeadToolStripMenuItem2.Size = New System.Drawing.Size(225, 22)
        Me.ExpenseHeadToolStripMenuItem2.Text = "Accounts Head"
        '
        'ToolStripMenuItem502
        '
        Me.ToolStripMenuItem502.Name = "ToolStripMenuItem502"
        Me.ToolStripMenuItem502.Size = New System.Drawing.Size(222, 6)
        '
        'MenuItemSettingHotelDefaultSetting
        '
        Me.MenuItemSettingHotelDefaultSetting.Name = "MenuItemSettingHotelDefaultSetting"
        Me.MenuItemSettingHotelDefaultSetting.Size = New System.Drawing.Size(225, 22)
        Me.MenuItemSettingHotelDefaultSetting.Text = "Default Setting"
        '
        'ToolStripMenuItem172
        '
        Me.ToolStripMenuItem172.Name = "ToolStripMenuItem172"
        Me.ToolStripMenuItem172.Size = New System.Drawing.Size(222, 6)
        '
        'ToolStripMenuItemHotelManagementSetupLine
        '
        Me.ToolStripMenuItemHotelManagementSetupLine.Name = "ToolStripMenuItemHotelManagementSetupLine"
        Me.ToolStripMenuItemHotelManagementSetupLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemAirlineManagementSetup
        '
        Me.ToolStripMenuItemAirlineManagementSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem205, Me.AgencyToolStripMenuItem, Me.ToolStripMenuItem204, Me.ItemsToolStripMenuItem, Me.ToolStripMenuItem213, Me.PassengerToolStripMenuItem1, Me.ToolStripMenuItem39, Me.ExcessBaggageRateToolStripMenuItem, Me.ToolStripMenuItem215, Me.FlightRouteSetupToolStripMenuItem, Me.ToolStripMenuItem206, Me.FormsToolStripMenuItem, Me.ToolStripMenuItem34, Me.CustomerMailParcelRateToolStripMenuItem, Me.ToolStripMenuItem127, Me.AccountsHeadToolStripMenuItem2, Me.ToolStripMenuItem42, Me.MenuItemSettingAirlineDefaultSetting, Me.ToolStripMenuItem505})
        Me.ToolStripMenuItemAirlineManagementSetup.Name = "ToolStripMenuItemAirlineManagementSetup"
        Me.ToolStripMenuItemAirlineManagementSetup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemAirlineManagementSetup.Text = "Airline Management"
        '
        'ToolStripMenuItem205
        '
        Me.ToolStripMenuItem205.Name = "ToolStripMenuItem205"
        Me.ToolStripMenuItem205.Size = New System.Drawing.Size(180, 6)
        '
        'AgencyToolStripMenuItem
        '
        Me.AgencyToolStripMenuItem.Name = "AgencyToolStripMenuItem"
        Me.AgencyToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.AgencyToolStripMenuItem.Text = "Agency"
        '
        'ToolStripMenuItem204
        '
        Me.ToolStripMenuItem204.Name = "ToolStripMenuItem204"
        Me.ToolStripMenuItem204.Size = New System.Drawing.Size(180, 6)
        '
        'ItemsToolStripMenuItem
        '
        Me.ItemsToolStripMenuItem.Name = "ItemsToolStripMenuItem"
        Me.ItemsToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ItemsToolStripMenuItem.Text = "Items"
        '
        'ToolStripMenuItem213
        '
        Me.ToolStripMenuItem213.Name = "ToolStripMenuItem213"
        Me.ToolStripMenuItem213.Size = New System.Drawing.Size(180, 6)
        '
        'PassengerToolStripMenuItem1
        '
        Me.PassengerToolStripMenuItem1.Name = "PassengerToolStripMenuItem1"
        Me.PassengerToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.PassengerToolStripMenuItem1.Text = "Passenger"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(180, 6)
        '
        'ExcessBaggageRateToolStripMenuItem
        '
        Me.ExcessBaggageRateToolStripMenuItem.Name = "ExcessBaggageRateToolStripMenuItem"
        Me.ExcessBaggageRateToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ExcessBaggageRateToolStripMenuItem.Text = "Excess Baggage Rate"
        '
        'ToolStripMenuItem215
        '
        Me.ToolStripMenuItem215.Name = "ToolStripMenuItem215"
        Me.ToolStripMenuItem215.Size = New System.Drawing.Size(180, 6)
        '
        'FlightRouteSetupToolStripMenuItem
        '
        Me.FlightRouteSetupToolStripMenuItem.Name = "FlightRouteSetupToolStripMenuItem"
        Me.FlightRouteSetupToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.FlightRouteSetupToolStripMenuItem.Text = "Flight Route Setup"
        '
        'ToolStripMenuItem206
        '
        Me.ToolStripMenuItem206.Name = "ToolStripMenuItem206"
        Me.ToolStripMenuItem206.Size = New System.Drawing.Size(180, 6)
        '
        'FormsToolStripMenuItem
        '
        Me.FormsToolStripMenuItem.Name = "FormsToolStripMenuItem"
        Me.FormsToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.FormsToolStripMenuItem.Text = "Forms"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(180, 6)
        '
        'CustomerMailParcelRateToolStripMenuItem
        '
        Me.CustomerMailParcelRateToolStripMenuItem.Name = "CustomerMailParcelRateToolStripMenuItem"
        Me.CustomerMailParcelRateToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CustomerMailParcelRateToolStripMenuItem.Text = "Customer Item Rate"
        '
        'ToolStripMenuItem127
        '
        Me.ToolStripMenuItem127.Name = "ToolStripMenuItem127"
        Me.ToolStripMenuItem127.Size = New System.Drawing.Size(180, 6)
        '
        'AccountsHeadToolStripMenuItem2
        '
        Me.AccountsHeadToolStripMenuItem2.Name = "AccountsHeadToolStripMenuItem2"
        Me.AccountsHeadToolStripMenuItem2.Size = New System.Drawing.Size(183, 22)
        Me.AccountsHeadToolStripMenuItem2.Text = "Accounts Head"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(180, 6)
        '
        'MenuItemSettingAirlineDefaultSetting
        '
        Me.MenuItemSettingAirlineDefaultSetting.Name = "MenuItemSettingAirlineDefaultSetting"
        Me.MenuItemSettingAirlineDefaultSetting.Size = New System.Drawing.Size(183, 22)
        Me.MenuItemSettingAirlineDefaultSetting.Text = "Default Setting"
        '
        'ToolStripMenuItem505
        '
        Me.ToolStripMenuItem505.Name = "ToolStripMenuItem505"
        Me.ToolStripMenuItem505.Size = New System.Drawing.Size(180, 6)
        '
        'ToolStripMenuItemAirlineManagementSetupLine
        '
        Me.ToolStripMenuItemAirlineManagementSetupLine.Name = "ToolStripMenuItemAirlineManagementSetupLine"
        Me.ToolStripMenuItemAirlineManagementSetupLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemSCMSetup
        '
        Me.ToolStripMenuItemSCMSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem322, Me.CuttingToolStripMenuItem1, Me.ToolStripMenuItem352, Me.ProductsToolStripMenuItem, Me.ToolStripMenuItem392, Me.StyleMakingToolStripMenuItem, Me.ToolStripMenuItem371, Me.FormsToolStripMenuItem2, Me.ToolStripMenuItem474, Me.QCTypeToolStripMenuItem, Me.ToolStripMenuItem339, Me.DefectTypeToolStripMenuItem, Me.ToolStripMenuItem340, Me.AccountsHeadToolStripMenuItem3, Me.ToolStripMenuItem506, Me.MenuItemSettingSCMDefaultSetting, Me.ToolStripMenuItem323})
        Me.ToolStripMenuItemSCMSetup.Name = "ToolStripMenuItemSCMSetup"
        Me.ToolStripMenuItemSCMSetup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemSCMSetup.Text = "SCM"
        '
        'ToolStripMenuItem322
        '
        Me.ToolStripMenuItem322.Name = "ToolStripMenuItem322"
        Me.ToolStripMenuItem322.Size = New System.Drawing.Size(152, 6)
        '
        'CuttingToolStripMenuItem1
        '
        Me.CuttingToolStripMenuItem1.Name = "CuttingToolStripMenuItem1"
        Me.CuttingToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.CuttingToolStripMenuItem1.Text = "Items"
        '
        'ToolStripMenuItem352
        '
        Me.ToolStripMenuItem352.Name = "ToolStripMenuItem352"
        Me.ToolStripMenuItem352.Size = New System.Drawing.Size(152, 6)
        '
        'ProductsToolStripMenuItem
        '
        Me.ProductsToolStripMenuItem.Name = "ProductsToolStripMenuItem"
        Me.ProductsToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ProductsToolStripMenuItem.Text = "Products"
        '
        'ToolStripMenuItem392
        '
        Me.ToolStripMenuItem392.Name = "ToolStripMenuItem392"
        Me.ToolStripMenuItem392.Size = New System.Drawing.Size(152, 6)
        '
        'StyleMakingToolStripMenuItem
        '
        Me.StyleMakingToolStripMenuItem.Name = "StyleMakingToolStripMenuItem"
        Me.StyleMakingToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.StyleMakingToolStripMenuItem.Text = "Style Making"
        '
        'ToolStripMenuItem371
        '
        Me.ToolStripMenuItem371.Name = "ToolStripMenuItem371"
        Me.ToolStripMenuItem371.Size = New System.Drawing.Size(152, 6)
        '
        'FormsToolStripMenuItem2
        '
        Me.FormsToolStripMenuItem2.Name = "FormsToolStripMenuItem2"
        Me.FormsToolStripMenuItem2.Size = New System.Drawing.Size(155, 22)
        Me.FormsToolStripMenuItem2.Text = "Forms"
        '
        'ToolStripMenuItem474
        '
        Me.ToolStripMenuItem474.Name = "ToolStripMenuItem474"
        Me.ToolStripMenuItem474.Size = New System.Drawing.Size(152, 6)
        '
        'QCTypeToolStripMenuItem
        '
        Me.QCTypeToolStripMenuItem.Name = "QCTypeToolStripMenuItem"
        Me.QCTypeToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.QCTypeToolStripMenuItem.Text = "QC Type"
        '
        'ToolStripMenuItem339
        '
        Me.ToolStripMenuItem339.Name = "ToolStripMenuItem339"
        Me.ToolStripMenuItem339.Size = New System.Drawing.Size(152, 6)
        '
        'DefectTypeToolStripMenuItem
        '
        Me.DefectTypeToolStripMenuItem.Name = "DefectTypeToolStripMenuItem"
        Me.DefectTypeToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.DefectTypeToolStripMenuItem.Text = "Defect Type"
        '
        'ToolStripMenuItem340
        '
        Me.ToolStripMenuItem340.Name = "ToolStripMenuItem340"
        Me.ToolStripMenuItem340.Size = New System.Drawing.Size(152, 6)
        '
        'AccountsHeadToolStripMenuItem3
        '
        Me.AccountsHeadToolStripMenuItem3.Name = "AccountsHeadToolStripMenuItem3"
        Me.AccountsHeadToolStripMenuItem3.Size = New System.Drawing.Size(155, 22)
        Me.AccountsHeadToolStripMenuItem3.Text = "Accounts Head"
        '
        'ToolStripMenuItem506
        '
        Me.ToolStripMenuItem506.Name = "ToolStripMenuItem506"
        Me.ToolStripMenuItem506.Size = New System.Drawing.Size(152, 6)
        '
        'MenuItemSettingSCMDefaultSetting
        '
        Me.MenuItemSettingSCMDefaultSetting.Name = "MenuItemSettingSCMDefaultSetting"
        Me.MenuItemSettingSCMDefaultSetting.Size = New System.Drawing.Size(155, 22)
        Me.MenuItemSettingSCMDefaultSetting.Text = "Default Setting"
        '
        'ToolStripMenuItem323
        '
        Me.ToolStripMenuItem323.Name = "ToolStripMenuItem323"
        Me.ToolStripMenuItem323.Size = New System.Drawing.Size(152, 6)
        '
        'ToolStripMenuItemSCMSetupLine
        '
        Me.ToolStripMenuItemSCMSetupLine.Name = "ToolStripMenuItemSCMSetupLine"
        Me.ToolStripMenuItemSCMSetupLine.Size = New System.Drawing.Size(236, 6)
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'ToolStripMenuItem435
        '
        Me.ToolStripMenuItem435.Name = "ToolStripMenuItem435"
        Me.ToolStripMenuItem435.Size = New System.Drawing.Size(236, 6)
        '
        'RecordsToolStripMenuItem
        '
        Me.RecordsToolStripMenuItem.Name = "RecordsToolStripMenuItem"
        Me.RecordsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.RecordsToolStripMenuItem.Text = "Records"
        '
        'ToolStripMenuItem436
        '
        Me.ToolStripMenuItem436.Name = "ToolStripMenuItem436"
        Me.ToolStripMenuItem436.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemAccountsManagement
        '
        Me.ToolStripMenuItemAccountsManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem373, Me.AccountsSupplierPaymentMenuItem, Me.ToolStripMenuItem374, Me.AccountsExpensesMenuItem, Me.ToolStripMenuItem375, Me.AccountsCashTransferMenuItem, Me.ToolStripMenuItem377, Me.AccountsReportsMenuItem, Me.ToolStripMenuItem378})
        Me.ToolStripMenuItemAccountsManagement.Name = "ToolStripMenuItemAccountsManagement"
        Me.ToolStripMenuItemAccountsManagement.Size = New System.Drawing.Size(137, 20)
        Me.ToolStripMenuItemAccountsManagement.Text = "&Accounts Mangement"
        '
        'ToolStripMenuItem373
        '
        Me.ToolStripMenuItem373.Name = "ToolStripMenuItem373"
        Me.ToolStripMenuItem373.Size = New System.Drawing.Size(199, 6)
        '
        'AccountsSupplierPaymentMenuItem
        '
        Me.AccountsSupplierPaymentMenuItem.Name = "AccountsSupplierPaymentMenuItem"
        Me.AccountsSupplierPaymentMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AccountsSupplierPaymentMenuItem.Text = "Supplier/Party Payment "
        '
        'ToolStripMenuItem374
        '
        Me.ToolStripMenuItem374.Name = "ToolStripMenuItem374"
        Me.ToolStripMenuItem374.Size = New System.Drawing.Size(199, 6)
        '
        'AccountsExpensesMenuItem
        '
        Me.AccountsExpensesMenuItem.Name = "AccountsExpensesMenuItem"
        Me.AccountsExpensesMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AccountsExpensesMenuItem.Text = "Expenses"
        '
        'ToolStripMenuItem375
        '
        Me.ToolStripMenuItem375.Name = "ToolStripMenuItem375"
        Me.ToolStripMenuItem375.Size = New System.Drawing.Size(199, 6)
        '
        'AccountsCashTransferMenuItem
        '
        Me.AccountsCashTransferMenuItem.Name = "AccountsCashTransferMenuItem"
        Me.AccountsCashTransferMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AccountsCashTransferMenuItem.Text = "Cash Transfer"
        '
        'ToolStripMenuItem377
        '
        Me.ToolStripMenuItem377.Name = "ToolStripMenuItem377"
        Me.ToolStripMenuItem377.Size = New System.Drawing.Size(199, 6)
        '
        'AccountsReportsMenuItem
        '
        Me.AccountsReportsMenuItem.Name = "AccountsReportsMenuItem"
        Me.AccountsReportsMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AccountsReportsMenuItem.Text = "Reports"
        '
        'ToolStripMenuItem378
        '
        Me.ToolStripMenuItem378.Name = "ToolStripMenuItem378"
        Me.ToolStripMenuItem378.Size = New System.Drawing.Size(199, 6)
        '
        'ToolStripMenuItemSCM
        '
        Me.ToolStripMenuItemSCM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem73, Me.BillingOrderToolStripMenuItem, Me.ToolStripMenuItem393, Me.PlanningToolStripMenuItem, Me.ToolStripMenuItem317, Me.ProcurementPurchaseToolStripMenuItem, Me.ToolStripMenuItem319, Me.WarehouseToolStripMenuItem, Me.ToolStripMenuItem320, Me.ProductionToolStripMenuItem, Me.ToolStripMenuItem321, Me.SupplierPartyPaymentToolStripMenuItem, Me.ToolStripMenuItem341, Me.MenuItemAccountsSCM, Me.ToolStripMenuItem553})
        Me.ToolStripMenuItemSCM.Name = "ToolStripMenuItemSCM"
        Me.ToolStripMenuItemSCM.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItemSCM.Text = "SCM"
        '
        'ToolStripMenuItem73
        '
        Me.ToolStripMenuItem73.Name = "ToolStripMenuItem73"
        Me.ToolStripMenuItem73.Size = New System.Drawing.Size(204, 6)
        '
        'BillingOrderToolStripMenuItem
        '
        Me.BillingOrderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem394, Me.PriceQuotationToolStripMenuItem, Me.ToolStripMenuItem395, Me.SalesOrderToolStripMenuItem, Me.ToolStripMenuItem396, Me.SalesContractToolStripMenuItem, Me.ToolStripMenuItem176, Me.CommercialInvoicePackingListToolStripMenuItem1, Me.ToolStripMenuItem178})
        Me.BillingOrderToolStripMenuItem.Name = "BillingOrderToolStripMenuItem"
        Me.BillingOrderToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.BillingOrderToolStripMenuItem.Text = "Billing && Order"
        '
        'ToolStripMenuItem394
        '
        Me.ToolStripMenuItem394.Name = "ToolStripMenuItem394"
        Me.ToolStripMenuItem394.Size = New System.Drawing.Size(256, 6)
        '
        'PriceQuotationToolStripMenuItem
        '
        Me.PriceQuotationToolStripMenuItem.Name = "PriceQuotationToolStripMenuItem"
        Me.PriceQuotationToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.PriceQuotationToolStripMenuItem.Text = "Price Quotation"
        '
        'ToolStripMenuItem395
        '
        Me.ToolStripMenuItem395.Name = "ToolStripMenuItem395"
        Me.ToolStripMenuItem395.Size = New System.Drawing.Size(256, 6)
        '
        'SalesOrderToolStripMenuItem
        '
        Me.SalesOrderToolStripMenuItem.Name = "SalesOrderToolStripMenuItem"
        Me.SalesOrderToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.SalesOrderToolStripMenuItem.Text = "Sales Order"
        '
        'ToolStripMenuItem396
        '
        Me.ToolStripMenuItem396.Name = "ToolStripMenuItem396"
        Me.ToolStripMenuItem396.Size = New System.Drawing.Size(256, 6)
        '
        'SalesContractToolStripMenuItem
        '
        Me.SalesContractToolStripMenuItem.Name = "SalesContractToolStripMenuItem"
        Me.SalesContractToolStripMenuItem.Size = New System.Drawing.Size(259, 22)
        Me.SalesContractToolStripMenuItem.Text = "Sales Contract"
        '
        'ToolStripMenuItem176
        '
        Me.ToolStripMenuItem176.Name = "ToolStripMenuItem176"
        Me.ToolStripMenuItem176.Size = New System.Drawing.Size(256, 6)
        '
        'CommercialInvoicePackingListToolStripMenuItem1
        '
        Me.CommercialInvoicePackingListToolStripMenuItem1.Name = "CommercialInvoicePackingListToolStripMenuItem1"
        Me.CommercialInvoicePackingListToolStripMenuItem1.Size = New System.Drawing.Size(259, 22)
        Me.CommercialInvoicePackingListToolStripMenuItem1.Text = "Commercial Invoice && Packing List"
        '
        'ToolStripMenuItem178
        '
        Me.ToolStripMenuItem178.Name = "ToolStripMenuItem178"
        Me.ToolStripMenuItem178.Size = New System.Drawing.Size(256, 6)
        '
        'ToolStripMenuItem393
        '
        Me.ToolStripMenuItem393.Name = "ToolStripMenuItem393"
        Me.ToolStripMenuItem393.Size = New System.Drawing.Size(204, 6)
        '
        'PlanningToolStripMenuItem
        '
        Me.PlanningToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem355, Me.ProductionPlanToolStripMenuItem, Me.ToolStripMenuItem356, Me.PlanCheckToolStripMenuItem, Me.ToolStripMenuItem401, Me.ProductionToolStripMenuItem2, Me.ToolStripMenuItem494})
        Me.PlanningToolStripMenuItem.Name = "PlanningToolStripMenuItem"
        Me.PlanningToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.PlanningToolStripMenuItem.Text = "Planning"
        '
        'ToolStripMenuItem355
        '
        Me.ToolStripMenuItem355.Name = "ToolStripMenuItem355"
        Me.ToolStripMenuItem355.Size = New System.Drawing.Size(181, 6)
        '
        'ProductionPlanToolStripMenuItem
        '
        Me.ProductionPlanToolStripMenuItem.Name = "ProductionPlanToolStripMenuItem"
        Me.ProductionPlanToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ProductionPlanToolStripMenuItem.Text = "Plan Prepare"
        '
        'ToolStripMenuItem356
        '
        Me.ToolStripMenuItem356.Name = "ToolStripMenuItem356"
        Me.ToolStripMenuItem356.Size = New System.Drawing.Size(181, 6)
        '
        'PlanCheckToolStripMenuItem
        '
        Me.PlanCheckToolStripMenuItem.Name = "PlanCheckToolStripMenuItem"
        Me.PlanCheckToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PlanCheckToolStripMenuItem.Text = "Plan Check"
        '
        'ToolStripMenuItem401
        '
        Me.ToolStripMenuItem401.Name = "ToolStripMenuItem401"
        Me.ToolStripMenuItem401.Size = New System.Drawing.Size(181, 6)
        '
        'ProductionToolStripMenuItem2
        '
        Me.ProductionToolStripMenuItem2.Name = "ProductionToolStripMenuItem2"
        Me.ProductionToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.ProductionToolStripMenuItem2.Text = "Production Schedule"
        '
        'ToolStripMenuItem494
        '
        Me.ToolStripMenuItem494.Name = "ToolStripMenuItem494"
        Me.ToolStripMenuItem494.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItem317
        '
        Me.ToolStripMenuItem317.Name = "ToolStripMenuItem317"
        Me.ToolStripMenuItem317.Size = New System.Drawing.Size(204, 6)
        '
        'ProcurementPurchaseToolStripMenuItem
        '
        Me.ProcurementPurchaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem478, Me.PurchaseRequisitionToolStripMenuItem, Me.ToolStripMenuItem479, Me.SupplierSelectionToolStripMenuItem, Me.ToolStripMenuItem549, Me.PurchaseOrderToolStripMenuItem, Me.ToolStripMenuItem480, Me.ImportToolStripMenuItem, Me.ToolStripMenuItem554})
        Me.ProcurementPurchaseToolStripMenuItem.Name = "ProcurementPurchaseToolStripMenuItem"
        Me.ProcurementPurchaseToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ProcurementPurchaseToolStripMenuItem.Text = "Procurement && Purchase"
        '
        'ToolStripMenuItem478
        '
        Me.ToolStripMenuItem478.Name = "ToolStripMenuItem478"
        Me.ToolStripMenuItem478.Size = New System.Drawing.Size(181, 6)
        '
        'PurchaseRequisitionToolStripMenuItem
        '
        Me.PurchaseRequisitionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem481, Me.PrepareToolStripMenuItem7, Me.ToolStripMenuItem482, Me.ApproveToolStripMenuItem7, Me.ToolStripMenuItem483})
        Me.PurchaseRequisitionToolStripMenuItem.Name = "PurchaseRequisitionToolStripMenuItem"
        Me.PurchaseRequisitionToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PurchaseRequisitionToolStripMenuItem.Text = "Purchase Requisition"
        '
        'ToolStripMenuItem481
        '
        Me.ToolStripMenuItem481.Name = "ToolStripMenuItem481"
        Me.ToolStripMenuItem481.Size = New System.Drawing.Size(116, 6)
        '
        'PrepareToolStripMenuItem7
        '
        Me.PrepareToolStripMenuItem7.Name = "PrepareToolStripMenuItem7"
        Me.PrepareToolStripMenuItem7.Size = New System.Drawing.Size(119, 22)
        Me.PrepareToolStripMenuItem7.Text = "Prepare"
        '
        'ToolStripMenuItem482
        '
        Me.ToolStripMenuItem482.Name = "ToolStripMenuItem482"
        Me.ToolStripMenuItem482.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem7
        '
        Me.ApproveToolStripMenuItem7.Name = "ApproveToolStripMenuItem7"
        Me.ApproveToolStripMenuItem7.Size = New System.Drawing.Size(119, 22)
        Me.ApproveToolStripMenuItem7.Text = "Approve"
        '
        'ToolStripMenuItem483
        '
        Me.ToolStripMenuItem483.Name = "ToolStripMenuItem483"
        Me.ToolStripMenuItem483.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem479
        '
        Me.ToolStripMenuItem479.Name = "ToolStripMenuItem479"
        Me.ToolStripMenuItem479.Size = New System.Drawing.Size(181, 6)
        '
        'SupplierSelectionToolStripMenuItem
        '
        Me.SupplierSelectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem550, Me.PrepareToolStripMenuItem8, Me.ToolStripMenuItem551, Me.ApproveToolStripMenuItem10, Me.ToolStripMenuItem552})
        Me.SupplierSelectionToolStripMenuItem.Name = "SupplierSelectionToolStripMenuItem"
        Me.SupplierSelectionToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SupplierSelectionToolStripMenuItem.Text = "Supplier Selection"
        '
        'ToolStripMenuItem550
        '
        Me.ToolStripMenuItem550.Name = "ToolStripMenuItem550"
        Me.ToolStripMenuItem550.Size = New System.Drawing.Size(116, 6)
        '
        'PrepareToolStripMenuItem8
        '
        Me.PrepareToolStripMenuItem8.Name = "PrepareToolStripMenuItem8"
        Me.PrepareToolStripMenuItem8.Size = New System.Drawing.Size(119, 22)
        Me.PrepareToolStripMenuItem8.Text = "Prepare"
        '
        'ToolStripMenuItem551
        '
        Me.ToolStripMenuItem551.Name = "ToolStripMenuItem551"
        Me.ToolStripMenuItem551.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem10
        '
        Me.ApproveToolStripMenuItem10.Name = "ApproveToolStripMenuItem10"
        Me.ApproveToolStripMenuItem10.Size = New System.Drawing.Size(119, 22)
        Me.ApproveToolStripMenuItem10.Text = "Approve"
        '
        'ToolStripMenuItem552
        '
        Me.ToolStripMenuItem552.Name = "ToolStripMenuItem552"
        Me.ToolStripMenuItem552.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem549
        '
        Me.ToolStripMenuItem549.Name = "ToolStripMenuItem549"
        Me.ToolStripMenuItem549.Size = New System.Drawing.Size(181, 6)
        '
        'PurchaseOrderToolStripMenuItem
        '
        Me.PurchaseOrderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem484, Me.ToolStripMenuItemPurchaseOrderPrepare, Me.ToolStripMenuItem485, Me.ApproveToolStripMenuItem8, Me.ToolStripMenuItem486})
        Me.PurchaseOrderToolStripMenuItem.Name = "PurchaseOrderToolStripMenuItem"
        Me.PurchaseOrderToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PurchaseOrderToolStripMenuItem.Text = "Purchase Order"
        '
        'ToolStripMenuItem484
        '
        Me.ToolStripMenuItem484.Name = "ToolStripMenuItem484"
        Me.ToolStripMenuItem484.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItemPurchaseOrderPrepare
        '
        Me.ToolStripMenuItemPurchaseOrderPrepare.Name = "ToolStripMenuItemPurchaseOrderPrepare"
        Me.ToolStripMenuItemPurchaseOrderPrepare.Size = New System.Drawing.Size(119, 22)
        Me.ToolStripMenuItemPurchaseOrderPrepare.Text = "Prepare"
        '
        'ToolStripMenuItem485
        '
        Me.ToolStripMenuItem485.Name = "ToolStripMenuItem485"
        Me.ToolStripMenuItem485.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem8
        '
        Me.ApproveToolStripMenuItem8.Name = "ApproveToolStripMenuItem8"
        Me.ApproveToolStripMenuItem8.Size = New System.Drawing.Size(119, 22)
        Me.ApproveToolStripMenuItem8.Text = "Approve"
        '
        'ToolStripMenuItem486
        '
        Me.ToolStripMenuItem486.Name = "ToolStripMenuItem486"
        Me.ToolStripMenuItem486.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem480
        '
        Me.ToolStripMenuItem480.Name = "ToolStripMenuItem480"
        Me.ToolStripMenuItem480.Size = New System.Drawing.Size(181, 6)
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem555, Me.LCOpenToolStripMenuItem, Me.ToolStripMenuItem556})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'ToolStripMenuItem555
        '
        Me.ToolStripMenuItem555.Name = "ToolStripMenuItem555"
        Me.ToolStripMenuItem555.Size = New System.Drawing.Size(117, 6)
        '
        'LCOpenToolStripMenuItem
        '
        Me.LCOpenToolStripMenuItem.Name = "LCOpenToolStripMenuItem"
        Me.LCOpenToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.LCOpenToolStripMenuItem.Text = "LC Open"
        '
        'ToolStripMenuItem556
        '
        Me.ToolStripMenuItem556.Name = "ToolStripMenuItem556"
        Me.ToolStripMenuItem556.Size = New System.Drawing.Size(117, 6)
        '
        'ToolStripMenuItem554
        '
        Me.ToolStripMenuItem554.Name = "ToolStripMenuItem554"
        Me.ToolStripMenuItem554.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItem319
        '
        Me.ToolStripMenuItem319.Name = "ToolStripMenuItem319"
        Me.ToolStripMenuItem319.Size = New System.Drawing.Size(204, 6)
        '
        'WarehouseToolStripMenuItem
        '
        Me.WarehouseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem353, Me.CentralToolStripMenuItem, Me.ToolStripMenuItem357, Me.RawMaterialToolStripMenuItem, Me.ToolStripMenuItem358, Me.FinishedGoodsToolStripMenuItem, Me.ToolStripMenuItem359})
        Me.WarehouseToolStripMenuItem.Name = "WarehouseToolStripMenuItem"
        Me.WarehouseToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.WarehouseToolStripMenuItem.Text = "Warehouse"
        '
        'ToolStripMenuItem353
        '
        Me.ToolStripMenuItem353.Name = "ToolStripMenuItem353"
        Me.ToolStripMenuItem353.Size = New System.Drawing.Size(139, 6)
        '
        'CentralToolStripMenuItem
        '
        Me.CentralToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem360, Me.RequisitionToolStripMenuItem2, Me.ToolStripMenuItem361, Me.ItemReceiveToolStripMenuItem2, Me.ToolStripMenuItem362, Me.ItemDistributeToolStripMenuItem1, Me.ToolStripMenuItem363, Me.ItemReturnToPartyToolStripMenuItem, Me.ToolStripMenuItem447, Me.ItemConsumeWastageToolStripMenuItem, Me.ToolStripMenuItem450})
        Me.CentralToolStripMenuItem.Name = "CentralToolStripMenuItem"
        Me.CentralToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.CentralToolStripMenuItem.Text = "Central"
        '
        'ToolStripMenuItem360
        '
        Me.ToolStripMenuItem360.Name = "ToolStripMenuItem360"
        Me.ToolStripMenuItem360.Size = New System.Drawing.Size(199, 6)
        '
        'RequisitionToolStripMenuItem2
        '
        Me.RequisitionToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem406, Me.PrepareToolStripMenuItem1, Me.ToolStripMenuItem407, Me.ApproveToolStripMenuItem1, Me.ToolStripMenuItem408})
        Me.RequisitionToolStripMenuItem2.Name = "RequisitionToolStripMenuItem2"
        Me.RequisitionToolStripMenuItem2.Size = New System.Drawing.Size(202, 22)
        Me.RequisitionToolStripMenuItem2.Text = "Requisition"
        '
        'ToolStripMenuItem406
        '
        Me.ToolStripMenuItem406.Name = "ToolStripMenuItem406"
        Me.ToolStripMenuItem406.Size = New System.Drawing.Size(116, 6)
        '
        'PrepareToolStripMenuItem1
        '
        Me.PrepareToolStripMenuItem1.Name = "PrepareToolStripMenuItem1"
        Me.PrepareToolStripMenuItem1.Size = New System.Drawing.Size(119, 22)
        Me.PrepareToolStripMenuItem1.Text = "Prepare"
        '
        'ToolStripMenuItem407
        '
        Me.ToolStripMenuItem407.Name = "ToolStripMenuItem407"
        Me.ToolStripMenuItem407.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem1
        '
        Me.ApproveToolStripMenuItem1.Name = "ApproveToolStripMenuItem1"
        Me.ApproveToolStripMenuItem1.Size = New System.Drawing.Size(119, 22)
        Me.ApproveToolStripMenuItem1.Text = "Approve"
        '
        'ToolStripMenuItem408
        '
        Me.ToolStripMenuItem408.Name = "ToolStripMenuItem408"
        Me.ToolStripMenuItem408.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem361
        '
        Me.ToolStripMenuItem361.Name = "ToolStripMenuItem361"
        Me.ToolStripMenuItem361.Size = New System.Drawing.Size(199, 6)
        '
        'ItemReceiveToolStripMenuItem2
        '
        Me.ItemReceiveToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem177, Me.ReceiveToolStripMenuItem, Me.ToolStripMenuItem179, Me.VerifyToolStripMenuItem, Me.ToolStripMenuItem180, Me.ApproveToolStripMenuItem9, Me.ToolStripMenuItem187})
        Me.ItemReceiveToolStripMenuItem2.Name = "ItemReceiveToolStripMenuItem2"
        Me.ItemReceiveToolStripMenuItem2.Size = New System.Drawing.Size(202, 22)
        Me.ItemReceiveToolStripMenuItem2.Text = "Item Receive"
        '
        'ToolStripMenuItem177
        '
        Me.ToolStripMenuItem177.Name = "ToolStripMenuItem177"
        Me.ToolStripMenuItem177.Size = New System.Drawing.Size(116, 6)
        '
        'ReceiveToolStripMenuItem
        '
        Me.ReceiveToolStripMenuItem.Name = "ReceiveToolStripMenuItem"
        Me.ReceiveToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ReceiveToolStripMenuItem.Text = "Receive"
        '
        'ToolStripMenuItem179
        '
        Me.ToolStripMenuItem179.Name = "ToolStripMenuItem179"
        Me.ToolStripMenuItem179.Size = New System.Drawing.Size(116, 6)
        '
        'VerifyToolStripMenuItem
        '
        Me.VerifyToolStripMenuItem.Name = "VerifyToolStripMenuItem"
        Me.VerifyToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.VerifyToolStripMenuItem.Text = "Verify"
        '
        'ToolStripMenuItem180
        '
        Me.ToolStripMenuItem180.Name = "ToolStripMenuItem180"
        Me.ToolStripMenuItem180.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem9
        '
        Me.ApproveToolStripMenuItem9.Name = "ApproveToolStripMenuItem9"
        Me.ApproveToolStripMenuItem9.Size = New System.Drawing.Size(119, 22)
        Me.ApproveToolStripMenuItem9.Text = "Approve"
        '
        'ToolStripMenuItem187
        '
        Me.ToolStripMenuItem187.Name = "ToolStripMenuItem187"
        Me.ToolStripMenuItem187.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem362
        '
        Me.ToolStripMenuItem362.Name = "ToolStripMenuItem362"
        Me.ToolStripMenuItem362.Size = New System.Drawing.Size(199, 6)
        '
        'ItemDistributeToolStripMenuItem1
        '
        Me.ItemDistributeToolStripMenuItem1.Name = "ItemDistributeToolStripMenuItem1"
        Me.ItemDistributeToolStripMenuItem1.Size = New System.Drawing.Size(202, 22)
        Me.ItemDistributeToolStripMenuItem1.Text = "Item Distribute"
        '
        'ToolStripMenuItem363
        '
        Me.ToolStripMenuItem363.Name = "ToolStripMenuItem363"
        Me.ToolStripMenuItem363.Size = New System.Drawing.Size(199, 6)
        '
        'ItemReturnToPartyToolStripMenuItem
        '
        Me.ItemReturnToPartyToolStripMenuItem.Name = "ItemReturnToPartyToolStripMenuItem"
        Me.ItemReturnToPartyToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ItemReturnToPartyToolStripMenuItem.Text = "Item Return To Party"
        '
        'ToolStripMenuItem447
        '
        Me.ToolStripMenuItem447.Name = "ToolStripMenuItem447"
        Me.ToolStripMenuItem447.Size = New System.Drawing.Size(199, 6)
        '
        'ItemConsumeWastageToolStripMenuItem
        '
        Me.ItemConsumeWastageToolStripMenuItem.Name = "ItemConsumeWastageToolStripMenuItem"
        Me.ItemConsumeWastageToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.ItemConsumeWastageToolStripMenuItem.Text = "Item Consume/Wastage"
        '
        'ToolStripMenuItem450
        '
        Me.ToolStripMenuItem450.Name = "ToolStripMenuItem450"
        Me.ToolStripMenuItem450.Size = New System.Drawing.Size(199, 6)
        '
        'ToolStripMenuItem357
        '
        Me.ToolStripMenuItem357.Name = "ToolStripMenuItem357"
        Me.ToolStripMenuItem357.Size = New System.Drawing.Size(139, 6)
        '
        'RawMaterialToolStripMenuItem
        '
        Me.RawMaterialToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem364, Me.RequisitionToolStripMenuItem3, Me.ToolStripMenuItem365, Me.ItemReceiveToolStripMenuItem3, Me.ToolStripMenuItem366, Me.ItemDistributionToolStripMenuItem, Me.ToolStripMenuItem367, Me.ItemReturnToPartyToolStripMenuItem1, Me.ToolStripMenuItem448, Me.ItemConsumeWarehouseToolStripMenuItem, Me.ToolStripMenuItem451})
        Me.RawMaterialToolStripMenuItem.Name = "RawMaterialToolStripMenuItem"
        Me.RawMaterialToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.RawMaterialToolStripMenuItem.Text = "Warehouse 2"
        '
        'ToolStripMenuItem364
        '
        Me.ToolStripMenuItem364.Name = "ToolStripMenuItem364"
        Me.ToolStripMenuItem364.Size = New System.Drawing.Size(213, 6)
        '
        'RequisitionToolStripMenuItem3
        '
        Me.RequisitionToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem403, Me.PrepareToolStripMenuItem, Me.ToolStripMenuItem404, Me.ApproveToolStripMenuItem, Me.ToolStripMenuItem405})
        Me.RequisitionToolStripMenuItem3.Name = "RequisitionToolStripMenuItem3"
        Me.RequisitionToolStripMenuItem3.Size = New System.Drawing.Size(216, 22)
        Me.RequisitionToolStripMenuItem3.Text = "Requisition"
        '
        'ToolStripMenuItem403
        '
        Me.ToolStripMenuItem403.Name = "ToolStripMenuItem403"
        Me.ToolStripMenuItem403.Size = New System.Drawing.Size(116, 6)
        '
        'PrepareToolStripMenuItem
        '
        Me.PrepareToolStripMenuItem.Name = "PrepareToolStripMenuItem"
        Me.PrepareToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.PrepareToolStripMenuItem.Text = "Prepare"
        '
        'ToolStripMenuItem404
        '
        Me.ToolStripMenuItem404.Name = "ToolStripMenuItem404"
        Me.ToolStripMenuItem404.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem
        '
        Me.ApproveToolStripMenuItem.Name = "ApproveToolStripMenuItem"
        Me.ApproveToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ApproveToolStripMenuItem.Text = "Approve"
        '
        'ToolStripMenuItem405
        '
        Me.ToolStripMenuItem405.Name = "ToolStripMenuItem405"
        Me.ToolStripMenuItem405.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem365
        '
        Me.ToolStripMenuItem365.Name = "ToolStripMenuItem365"
        Me.ToolStripMenuItem365.Size = New System.Drawing.Size(213, 6)
        '
        'ItemReceiveToolStripMenuItem3
        '
        Me.ItemReceiveToolStripMenuItem3.Name = "ItemReceiveToolStripMenuItem3"
        Me.ItemReceiveToolStripMenuItem3.Size = New System.Drawing.Size(216, 22)
        Me.ItemReceiveToolStripMenuItem3.Text = "Item Receive"
        '
        'ToolStripMenuItem366
        '
        Me.ToolStripMenuItem366.Name = "ToolStripMenuItem366"
        Me.ToolStripMenuItem366.Size = New System.Drawing.Size(213, 6)
        '
        'ItemDistributionToolStripMenuItem
        '
        Me.ItemDistributionToolStripMenuItem.Name = "ItemDistributionToolStripMenuItem"
        Me.ItemDistributionToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ItemDistributionToolStripMenuItem.Text = "Item Distribute"
        '
        'ToolStripMenuItem367
        '
        Me.ToolStripMenuItem367.Name = "ToolStripMenuItem367"
        Me.ToolStripMenuItem367.Size = New System.Drawing.Size(213, 6)
        '
        'ItemReturnToPartyToolStripMenuItem1
        '
        Me.ItemReturnToPartyToolStripMenuItem1.Name = "ItemReturnToPartyToolStripMenuItem1"
        Me.ItemReturnToPartyToolStripMenuItem1.Size = New System.Drawing.Size(216, 22)
        Me.ItemReturnToPartyToolStripMenuItem1.Text = "Item Return To Party"
        '
        'ToolStripMenuItem448
        '
        Me.ToolStripMenuItem448.Name = "ToolStripMenuItem448"
        Me.ToolStripMenuItem448.Size = New System.Drawing.Size(213, 6)
        '
        'ItemConsumeWarehouseToolStripMenuItem
        '
        Me.ItemConsumeWarehouseToolStripMenuItem.Name = "ItemConsumeWarehouseToolStripMenuItem"
        Me.ItemConsumeWarehouseToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ItemConsumeWarehouseToolStripMenuItem.Text = "Item Consume/Warehouse"
        '
        'ToolStripMenuItem451
        '
        Me.ToolStripMenuItem451.Name = "ToolStripMenuItem451"
        Me.ToolStripMenuItem451.Size = New System.Drawing.Size(213, 6)
        '
        'ToolStripMenuItem358
        '
        Me.ToolStripMenuItem358.Name = "ToolStripMenuItem358"
        Me.ToolStripMenuItem358.Size = New System.Drawing.Size(139, 6)
        '
        'FinishedGoodsToolStripMenuItem
        '
        Me.FinishedGoodsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem368, Me.RequisitionToolStripMenuItem4, Me.ToolStripMenuItem443, Me.ItemReceiveToolStripMenuItem4, Me.ToolStripMenuItem369, Me.ItemDistributeToolStripMenuItem2, Me.ToolStripMenuItem370, Me.ItemReturnToPartyToolStripMenuItem2, Me.ToolStripMenuItem449, Me.ItemConsumeWastageToolStripMenuItem1, Me.ToolStripMenuItem452})
        Me.FinishedGoodsToolStripMenuItem.Name = "FinishedGoodsToolStripMenuItem"
        Me.FinishedGoodsToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.FinishedGoodsToolStripMenuItem.Text = "Warehouse 3"
        '
        'ToolStripMenuItem368
        '
        Me.ToolStripMenuItem368.Name = "ToolStripMenuItem368"
        Me.ToolStripMenuItem368.Size = New System.Drawing.Size(199, 6)
        '
        'RequisitionToolStripMenuItem4
        '
        Me.RequisitionToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem444, Me.PrepareToolStripMenuItem5, Me.ToolStripMenuItem445, Me.ApproveToolStripMenuItem5, Me.ToolStripMenuItem446})
        Me.RequisitionToolStripMenuItem4.Name = "RequisitionToolStripMenuItem4"
        Me.RequisitionToolStripMenuItem4.Size = New System.Drawing.Size(202, 22)
        Me.RequisitionToolStripMenuItem4.Text = "Requisition"
        '
        'ToolStripMenuItem444
        '
        Me.ToolStripMenuItem444.Name = "ToolStripMenuItem444"
        Me.ToolStripMenuItem444.Size = New System.Drawing.Size(116, 6)
        '
        'PrepareToolStripMenuItem5
        '
        Me.PrepareToolStripMenuItem5.Name = "PrepareToolStripMenuItem5"
        Me.PrepareToolStripMenuItem5.Size = New System.Drawing.Size(119, 22)
        Me.PrepareToolStripMenuItem5.Text = "Prepare"
        '
        'ToolStripMenuItem445
        '
        Me.ToolStripMenuItem445.Name = "ToolStripMenuItem445"
    End Sub

End Class
