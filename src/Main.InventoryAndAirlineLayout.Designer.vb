Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        'ToolStripSeparatorPMS12
        '
        Me.ToolStripSeparatorPMS12.Name = "ToolStripSeparatorPMS12"
        Me.ToolStripSeparatorPMS12.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuLaboratoryReagentManagement
        '
        Me.MainMenuLaboratoryReagentManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem140, Me.ReAgentsToolStripMenuItem, Me.ToolStripMenuItem141, Me.ReAgentReceiveToolStripMenuItem, Me.ToolStripMenuItem142, Me.ReAgentAdjustmentToolStripMenuItem, Me.ToolStripMenuItem144, Me.ReAgentUseToolStripMenuItem, Me.ToolStripMenuItem143})
        Me.MainMenuLaboratoryReagentManagement.Name = "MainMenuLaboratoryReagentManagement"
        Me.MainMenuLaboratoryReagentManagement.Size = New System.Drawing.Size(369, 22)
        Me.MainMenuLaboratoryReagentManagement.Text = "Laboratory Reagent/Item Management"
        '
        'ToolStripMenuItem140
        '
        Me.ToolStripMenuItem140.Name = "ToolStripMenuItem140"
        Me.ToolStripMenuItem140.Size = New System.Drawing.Size(208, 6)
        '
        'ReAgentsToolStripMenuItem
        '
        Me.ReAgentsToolStripMenuItem.Name = "ReAgentsToolStripMenuItem"
        Me.ReAgentsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ReAgentsToolStripMenuItem.Text = "Reagent/Item List"
        '
        'ToolStripMenuItem141
        '
        Me.ToolStripMenuItem141.Name = "ToolStripMenuItem141"
        Me.ToolStripMenuItem141.Size = New System.Drawing.Size(208, 6)
        '
        'ReAgentReceiveToolStripMenuItem
        '
        Me.ReAgentReceiveToolStripMenuItem.Name = "ReAgentReceiveToolStripMenuItem"
        Me.ReAgentReceiveToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ReAgentReceiveToolStripMenuItem.Text = "Reagent/Item Receive"
        '
        'ToolStripMenuItem142
        '
        Me.ToolStripMenuItem142.Name = "ToolStripMenuItem142"
        Me.ToolStripMenuItem142.Size = New System.Drawing.Size(208, 6)
        '
        'ReAgentAdjustmentToolStripMenuItem
        '
        Me.ReAgentAdjustmentToolStripMenuItem.Name = "ReAgentAdjustmentToolStripMenuItem"
        Me.ReAgentAdjustmentToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ReAgentAdjustmentToolStripMenuItem.Text = "Reagent/Item Adjustment"
        '
        'ToolStripMenuItem144
        '
        Me.ToolStripMenuItem144.Name = "ToolStripMenuItem144"
        Me.ToolStripMenuItem144.Size = New System.Drawing.Size(208, 6)
        '
        'ReAgentUseToolStripMenuItem
        '
        Me.ReAgentUseToolStripMenuItem.Name = "ReAgentUseToolStripMenuItem"
        Me.ReAgentUseToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ReAgentUseToolStripMenuItem.Text = "Reagent/Item Use"
        '
        'ToolStripMenuItem143
        '
        Me.ToolStripMenuItem143.Name = "ToolStripMenuItem143"
        Me.ToolStripMenuItem143.Size = New System.Drawing.Size(208, 6)
        '
        'ToolStripMenuItem139
        '
        Me.ToolStripMenuItem139.Name = "ToolStripMenuItem139"
        Me.ToolStripMenuItem139.Size = New System.Drawing.Size(366, 6)
        '
        'SampleManagementToolStripMenuItem
        '
        Me.SampleManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem194, Me.SampleCollectionToolStripMenuItem, Me.ToolStripMenuItem195})
        Me.SampleManagementToolStripMenuItem.Name = "SampleManagementToolStripMenuItem"
        Me.SampleManagementToolStripMenuItem.Size = New System.Drawing.Size(369, 22)
        Me.SampleManagementToolStripMenuItem.Text = "Sample Management && Sterile Services (CSSD)"
        '
        'ToolStripMenuItem194
        '
        Me.ToolStripMenuItem194.Name = "ToolStripMenuItem194"
        Me.ToolStripMenuItem194.Size = New System.Drawing.Size(167, 6)
        '
        'SampleCollectionToolStripMenuItem
        '
        Me.SampleCollectionToolStripMenuItem.Name = "SampleCollectionToolStripMenuItem"
        Me.SampleCollectionToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.SampleCollectionToolStripMenuItem.Text = "Sample Collection"
        '
        'ToolStripMenuItem195
        '
        Me.ToolStripMenuItem195.Name = "ToolStripMenuItem195"
        Me.ToolStripMenuItem195.Size = New System.Drawing.Size(167, 6)
        '
        'ToolStripMenuItem193
        '
        Me.ToolStripMenuItem193.Name = "ToolStripMenuItem193"
        Me.ToolStripMenuItem193.Size = New System.Drawing.Size(366, 6)
        '
        'PatientDietKichenToolStripMenuItem
        '
        Me.PatientDietKichenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem218, Me.MealSetupToolStripMenuItem, Me.ToolStripMenuItem219, Me.AssignDietToolStripMenuItem, Me.ToolStripMenuItem220, Me.MealRequestToolStripMenuItem, Me.ToolStripMenuItem221, Me.MealDistributionToolStripMenuItem, Me.ToolStripMenuItem222, Me.KitchenStockToolStripMenuItem, Me.ToolStripMenuItem223})
        Me.PatientDietKichenToolStripMenuItem.Name = "PatientDietKichenToolStripMenuItem"
        Me.PatientDietKichenToolStripMenuItem.Size = New System.Drawing.Size(369, 22)
        Me.PatientDietKichenToolStripMenuItem.Text = "Patient Diet && Kichen"
        '
        'ToolStripMenuItem218
        '
        Me.ToolStripMenuItem218.Name = "ToolStripMenuItem218"
        Me.ToolStripMenuItem218.Size = New System.Drawing.Size(162, 6)
        '
        'MealSetupToolStripMenuItem
        '
        Me.MealSetupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem239, Me.IngredianceToolStripMenuItem, Me.ToolStripMenuItem240, Me.FoodsToolStripMenuItem, Me.ToolStripMenuItem241})
        Me.MealSetupToolStripMenuItem.Name = "MealSetupToolStripMenuItem"
        Me.MealSetupToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MealSetupToolStripMenuItem.Text = "Meal Setup"
        '
        'ToolStripMenuItem239
        '
        Me.ToolStripMenuItem239.Name = "ToolStripMenuItem239"
        Me.ToolStripMenuItem239.Size = New System.Drawing.Size(159, 6)
        '
        'IngredianceToolStripMenuItem
        '
        Me.IngredianceToolStripMenuItem.Name = "IngredianceToolStripMenuItem"
        Me.IngredianceToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.IngredianceToolStripMenuItem.Text = "Meal Ingredients"
        '
        'ToolStripMenuItem240
        '
        Me.ToolStripMenuItem240.Name = "ToolStripMenuItem240"
        Me.ToolStripMenuItem240.Size = New System.Drawing.Size(159, 6)
        '
        'FoodsToolStripMenuItem
        '
        Me.FoodsToolStripMenuItem.Name = "FoodsToolStripMenuItem"
        Me.FoodsToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.FoodsToolStripMenuItem.Text = "Meals"
        '
        'ToolStripMenuItem241
        '
        Me.ToolStripMenuItem241.Name = "ToolStripMenuItem241"
        Me.ToolStripMenuItem241.Size = New System.Drawing.Size(159, 6)
        '
        'ToolStripMenuItem219
        '
        Me.ToolStripMenuItem219.Name = "ToolStripMenuItem219"
        Me.ToolStripMenuItem219.Size = New System.Drawing.Size(162, 6)
        '
        'AssignDietToolStripMenuItem
        '
        Me.AssignDietToolStripMenuItem.Name = "AssignDietToolStripMenuItem"
        Me.AssignDietToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AssignDietToolStripMenuItem.Text = "Assign Diet"
        '
        'ToolStripMenuItem220
        '
        Me.ToolStripMenuItem220.Name = "ToolStripMenuItem220"
        Me.ToolStripMenuItem220.Size = New System.Drawing.Size(162, 6)
        '
        'MealRequestToolStripMenuItem
        '
        Me.MealRequestToolStripMenuItem.Name = "MealRequestToolStripMenuItem"
        Me.MealRequestToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MealRequestToolStripMenuItem.Text = "Meal Billing"
        '
        'ToolStripMenuItem221
        '
        Me.ToolStripMenuItem221.Name = "ToolStripMenuItem221"
        Me.ToolStripMenuItem221.Size = New System.Drawing.Size(162, 6)
        '
        'MealDistributionToolStripMenuItem
        '
        Me.MealDistributionToolStripMenuItem.Name = "MealDistributionToolStripMenuItem"
        Me.MealDistributionToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MealDistributionToolStripMenuItem.Text = "Meal Distribution"
        '
        'ToolStripMenuItem222
        '
        Me.ToolStripMenuItem222.Name = "ToolStripMenuItem222"
        Me.ToolStripMenuItem222.Size = New System.Drawing.Size(162, 6)
        '
        'KitchenStockToolStripMenuItem
        '
        Me.KitchenStockToolStripMenuItem.Name = "KitchenStockToolStripMenuItem"
        Me.KitchenStockToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.KitchenStockToolStripMenuItem.Text = "Kitchen Stock"
        '
        'ToolStripMenuItem223
        '
        Me.ToolStripMenuItem223.Name = "ToolStripMenuItem223"
        Me.ToolStripMenuItem223.Size = New System.Drawing.Size(162, 6)
        '
        'ToolStripMenuItem217
        '
        Me.ToolStripMenuItem217.Name = "ToolStripMenuItem217"
        Me.ToolStripMenuItem217.Size = New System.Drawing.Size(366, 6)
        '
        'HousekeepingLaundryManagementToolStripMenuItem
        '
        Me.HousekeepingLaundryManagementToolStripMenuItem.Name = "HousekeepingLaundryManagementToolStripMenuItem"
        Me.HousekeepingLaundryManagementToolStripMenuItem.Size = New System.Drawing.Size(369, 22)
        Me.HousekeepingLaundryManagementToolStripMenuItem.Text = "Housekeeping && Laundry Management"
        '
        'ToolStripMenuItem224
        '
        Me.ToolStripMenuItem224.Name = "ToolStripMenuItem224"
        Me.ToolStripMenuItem224.Size = New System.Drawing.Size(366, 6)
        '
        'ClaimManagementToolStripMenuItem
        '
        Me.ClaimManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem236, Me.AssignClaimToolStripMenuItem, Me.ToolStripMenuItem237, Me.ManageClaimsToolStripMenuItem, Me.ToolStripMenuItem238, Me.PatientCaseToolStripMenuItem, Me.ToolStripMenuItem579, Me.PatientCaseTranferToolStripMenuItem, Me.ToolStripMenuItem581, Me.PatientCaseReceiveForwardToolStripMenuItem, Me.ToolStripMenuItem582})
        Me.ClaimManagementToolStripMenuItem.Name = "ClaimManagementToolStripMenuItem"
        Me.ClaimManagementToolStripMenuItem.Size = New System.Drawing.Size(369, 22)
        Me.ClaimManagementToolStripMenuItem.Text = "Claim && Case Management"
        '
        'ToolStripMenuItem236
        '
        Me.ToolStripMenuItem236.Name = "ToolStripMenuItem236"
        Me.ToolStripMenuItem236.Size = New System.Drawing.Size(238, 6)
        '
        'AssignClaimToolStripMenuItem
        '
        Me.AssignClaimToolStripMenuItem.Name = "AssignClaimToolStripMenuItem"
        Me.AssignClaimToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.AssignClaimToolStripMenuItem.Text = "Patient Claims"
        '
        'ToolStripMenuItem237
        '
        Me.ToolStripMenuItem237.Name = "ToolStripMenuItem237"
        Me.ToolStripMenuItem237.Size = New System.Drawing.Size(238, 6)
        '
        'ManageClaimsToolStripMenuItem
        '
        Me.ManageClaimsToolStripMenuItem.Name = "ManageClaimsToolStripMenuItem"
        Me.ManageClaimsToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.ManageClaimsToolStripMenuItem.Text = "Manage Claims"
        '
        'ToolStripMenuItem238
        '
        Me.ToolStripMenuItem238.Name = "ToolStripMenuItem238"
        Me.ToolStripMenuItem238.Size = New System.Drawing.Size(238, 6)
        '
        'PatientCaseToolStripMenuItem
        '
        Me.PatientCaseToolStripMenuItem.Name = "PatientCaseToolStripMenuItem"
        Me.PatientCaseToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.PatientCaseToolStripMenuItem.Text = "Patient Case"
        '
        'ToolStripMenuItem579
        '
        Me.ToolStripMenuItem579.Name = "ToolStripMenuItem579"
        Me.ToolStripMenuItem579.Size = New System.Drawing.Size(238, 6)
        '
        'PatientCaseTranferToolStripMenuItem
        '
        Me.PatientCaseTranferToolStripMenuItem.Name = "PatientCaseTranferToolStripMenuItem"
        Me.PatientCaseTranferToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.PatientCaseTranferToolStripMenuItem.Text = "Patient Case Transfer/Distribute"
        '
        'ToolStripMenuItem581
        '
        Me.ToolStripMenuItem581.Name = "ToolStripMenuItem581"
        Me.ToolStripMenuItem581.Size = New System.Drawing.Size(238, 6)
        '
        'PatientCaseReceiveForwardToolStripMenuItem
        '
        Me.PatientCaseReceiveForwardToolStripMenuItem.Name = "PatientCaseReceiveForwardToolStripMenuItem"
        Me.PatientCaseReceiveForwardToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.PatientCaseReceiveForwardToolStripMenuItem.Text = "Patient Case Receive && Forward"
        '
        'ToolStripMenuItem582
        '
        Me.ToolStripMenuItem582.Name = "ToolStripMenuItem582"
        Me.ToolStripMenuItem582.Size = New System.Drawing.Size(238, 6)
        '
        'ToolStripMenuItem225
        '
        Me.ToolStripMenuItem225.Name = "ToolStripMenuItem225"
        Me.ToolStripMenuItem225.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuPACS
        '
        Me.MainMenuPACS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem285, Me.ShowAndSaveRISImagesToolStripMenuItem, Me.ToolStripMenuItem286, Me.ArchiveImagesToolStripMenuItem, Me.ToolStripMenuItem287})
        Me.MainMenuPACS.Name = "MainMenuPACS"
        Me.MainMenuPACS.Size = New System.Drawing.Size(369, 22)
        Me.MainMenuPACS.Text = "PACS (Picture Archive and Communication System)"
        '
        'ToolStripMenuItem285
        '
        Me.ToolStripMenuItem285.Name = "ToolStripMenuItem285"
        Me.ToolStripMenuItem285.Size = New System.Drawing.Size(191, 6)
        '
        'ShowAndSaveRISImagesToolStripMenuItem
        '
        Me.ShowAndSaveRISImagesToolStripMenuItem.Name = "ShowAndSaveRISImagesToolStripMenuItem"
        Me.ShowAndSaveRISImagesToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ShowAndSaveRISImagesToolStripMenuItem.Text = "Show and Save Images"
        '
        'ToolStripMenuItem286
        '
        Me.ToolStripMenuItem286.Name = "ToolStripMenuItem286"
        Me.ToolStripMenuItem286.Size = New System.Drawing.Size(191, 6)
        '
        'ArchiveImagesToolStripMenuItem
        '
        Me.ArchiveImagesToolStripMenuItem.Name = "ArchiveImagesToolStripMenuItem"
        Me.ArchiveImagesToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ArchiveImagesToolStripMenuItem.Text = "Archive Images"
        '
        'ToolStripMenuItem287
        '
        Me.ToolStripMenuItem287.Name = "ToolStripMenuItem287"
        Me.ToolStripMenuItem287.Size = New System.Drawing.Size(191, 6)
        '
        'ToolStripMenuItem284
        '
        Me.ToolStripMenuItem284.Name = "ToolStripMenuItem284"
        Me.ToolStripMenuItem284.Size = New System.Drawing.Size(366, 6)
        '
        'AmbulanceManagementToolStripMenuItem
        '
        Me.AmbulanceManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem315, Me.MenuItemAmbulanceBill, Me.ToolStripMenuItem316})
        Me.AmbulanceManagementToolStripMenuItem.Name = "AmbulanceManagementToolStripMenuItem"
        Me.AmbulanceManagementToolStripMenuItem.Size = New System.Drawing.Size(369, 22)
        Me.AmbulanceManagementToolStripMenuItem.Text = "Ambulance Management"
        '
        'ToolStripMenuItem315
        '
        Me.ToolStripMenuItem315.Name = "ToolStripMenuItem315"
        Me.ToolStripMenuItem315.Size = New System.Drawing.Size(214, 6)
        '
        'MenuItemAmbulanceBill
        '
        Me.MenuItemAmbulanceBill.Name = "MenuItemAmbulanceBill"
        Me.MenuItemAmbulanceBill.Size = New System.Drawing.Size(217, 22)
        Me.MenuItemAmbulanceBill.Text = "Ambulance Bill && Payment"
        '
        'ToolStripMenuItem316
        '
        Me.ToolStripMenuItem316.Name = "ToolStripMenuItem316"
        Me.ToolStripMenuItem316.Size = New System.Drawing.Size(214, 6)
        '
        'ToolStripMenuItem314
        '
        Me.ToolStripMenuItem314.Name = "ToolStripMenuItem314"
        Me.ToolStripMenuItem314.Size = New System.Drawing.Size(366, 6)
        '
        'MenuItemAccountsPMS
        '
        Me.MenuItemAccountsPMS.Name = "MenuItemAccountsPMS"
        Me.MenuItemAccountsPMS.Size = New System.Drawing.Size(369, 22)
        Me.MenuItemAccountsPMS.Text = "Accounts"
        '
        'ToolStripMenuItem496
        '
        Me.ToolStripMenuItem496.Name = "ToolStripMenuItem496"
        Me.ToolStripMenuItem496.Size = New System.Drawing.Size(366, 6)
        '
        'BudgetManagementToolStripMenuItem
        '
        Me.BudgetManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem544, Me.BudgetReceiveToolStripMenuItem, Me.ToolStripMenuItem545, Me.BillReceiveToolStripMenuItem, Me.ToolStripMenuItem546, Me.BillGenerateToolStripMenuItem, Me.ToolStripMenuItem547})
        Me.BudgetManagementToolStripMenuItem.Name = "BudgetManagementToolStripMenuItem"
        Me.BudgetManagementToolStripMenuItem.Size = New System.Drawing.Size(369, 22)
        Me.BudgetManagementToolStripMenuItem.Text = "Budget Management"
        '
        'ToolStripMenuItem544
        '
        Me.ToolStripMenuItem544.Name = "ToolStripMenuItem544"
        Me.ToolStripMenuItem544.Size = New System.Drawing.Size(152, 6)
        '
        'BudgetReceiveToolStripMenuItem
        '
        Me.BudgetReceiveToolStripMenuItem.Name = "BudgetReceiveToolStripMenuItem"
        Me.BudgetReceiveToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BudgetReceiveToolStripMenuItem.Text = "Budget Receive"
        '
        'ToolStripMenuItem545
        '
        Me.ToolStripMenuItem545.Name = "ToolStripMenuItem545"
        Me.ToolStripMenuItem545.Size = New System.Drawing.Size(152, 6)
        '
        'BillReceiveToolStripMenuItem
        '
        Me.BillReceiveToolStripMenuItem.Name = "BillReceiveToolStripMenuItem"
        Me.BillReceiveToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BillReceiveToolStripMenuItem.Text = "Bill Receive"
        '
        'ToolStripMenuItem546
        '
        Me.ToolStripMenuItem546.Name = "ToolStripMenuItem546"
        Me.ToolStripMenuItem546.Size = New System.Drawing.Size(152, 6)
        '
        'BillGenerateToolStripMenuItem
        '
        Me.BillGenerateToolStripMenuItem.Name = "BillGenerateToolStripMenuItem"
        Me.BillGenerateToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BillGenerateToolStripMenuItem.Text = "Bill Generate"
        '
        'ToolStripMenuItem547
        '
        Me.ToolStripMenuItem547.Name = "ToolStripMenuItem547"
        Me.ToolStripMenuItem547.Size = New System.Drawing.Size(152, 6)
        '
        'ToolStripMenuItem543
        '
        Me.ToolStripMenuItem543.Name = "ToolStripMenuItem543"
        Me.ToolStripMenuItem543.Size = New System.Drawing.Size(366, 6)
        '
        'NoticeBoardEntryToolStripMenuItem
        '
        Me.NoticeBoardEntryToolStripMenuItem.Name = "NoticeBoardEntryToolStripMenuItem"
        Me.NoticeBoardEntryToolStripMenuItem.Size = New System.Drawing.Size(369, 22)
        Me.NoticeBoardEntryToolStripMenuItem.Text = "Notice Board Entry"
        '
        'ToolStripMenuItem580
        '
        Me.ToolStripMenuItem580.Name = "ToolStripMenuItem580"
        Me.ToolStripMenuItem580.Size = New System.Drawing.Size(366, 6)
        '
        'EveningHealthServiceToolStripMenuItem
        '
        Me.EveningHealthServiceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem586, Me.RegistrationToolStripMenuItem, Me.ToolStripMenuItem587})
        Me.EveningHealthServiceToolStripMenuItem.Name = "EveningHealthServiceToolStripMenuItem"
        Me.EveningHealthServiceToolStripMenuItem.Size = New System.Drawing.Size(369, 22)
        Me.EveningHealthServiceToolStripMenuItem.Text = "Evening Health Service"
        '
        'ToolStripMenuItem586
        '
        Me.ToolStripMenuItem586.Name = "ToolStripMenuItem586"
        Me.ToolStripMenuItem586.Size = New System.Drawing.Size(134, 6)
        '
        'RegistrationToolStripMenuItem
        '
        Me.RegistrationToolStripMenuItem.Name = "RegistrationToolStripMenuItem"
        Me.RegistrationToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.RegistrationToolStripMenuItem.Text = "Registration"
        '
        'ToolStripMenuItem587
        '
        Me.ToolStripMenuItem587.Name = "ToolStripMenuItem587"
        Me.ToolStripMenuItem587.Size = New System.Drawing.Size(134, 6)
        '
        'ToolStripMenuItem585
        '
        Me.ToolStripMenuItem585.Name = "ToolStripMenuItem585"
        Me.ToolStripMenuItem585.Size = New System.Drawing.Size(366, 6)
        '
        'ToolStripMenuItemStudentManagement
        '
        Me.ToolStripMenuItemStudentManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.MenuItemStudentInformation, Me.ToolStripMenuItem9, Me.StudentBillContractToolStripMenuItem, Me.ToolStripMenuItem201, Me.MenuItemStudentBillPayment, Me.ToolStripMenuItem10, Me.MenuItemStudentMarks, Me.ToolStripMenuItem109, Me.MenuItemStudentReports, Me.ToolStripMenuItem112, Me.StudentBillingReportsToolStripMenuItem, Me.ToolStripMenuItem198, Me.MenuItemAccountsStudent, Me.ToolStripMenuItem497})
        Me.ToolStripMenuItemStudentManagement.Name = "ToolStripMenuItemStudentManagement"
        Me.ToolStripMenuItemStudentManagement.Size = New System.Drawing.Size(134, 20)
        Me.ToolStripMenuItemStudentManagement.Text = "&Student Management"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemStudentInformation
        '
        Me.MenuItemStudentInformation.Name = "MenuItemStudentInformation"
        Me.MenuItemStudentInformation.Size = New System.Drawing.Size(232, 22)
        Me.MenuItemStudentInformation.Text = "Student Information"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(229, 6)
        '
        'StudentBillContractToolStripMenuItem
        '
        Me.StudentBillContractToolStripMenuItem.Name = "StudentBillContractToolStripMenuItem"
        Me.StudentBillContractToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.StudentBillContractToolStripMenuItem.Text = "Student Bill Contract"
        '
        'ToolStripMenuItem201
        '
        Me.ToolStripMenuItem201.Name = "ToolStripMenuItem201"
        Me.ToolStripMenuItem201.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemStudentBillPayment
        '
        Me.MenuItemStudentBillPayment.Name = "MenuItemStudentBillPayment"
        Me.MenuItemStudentBillPayment.Size = New System.Drawing.Size(232, 22)
        Me.MenuItemStudentBillPayment.Text = "Student Bill Payment"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemStudentMarks
        '
        Me.MenuItemStudentMarks.Name = "MenuItemStudentMarks"
        Me.MenuItemStudentMarks.Size = New System.Drawing.Size(232, 22)
        Me.MenuItemStudentMarks.Text = "Student Marks"
        '
        'ToolStripMenuItem109
        '
        Me.ToolStripMenuItem109.Name = "ToolStripMenuItem109"
        Me.ToolStripMenuItem109.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemStudentReports
        '
        Me.MenuItemStudentReports.Name = "MenuItemStudentReports"
        Me.MenuItemStudentReports.Size = New System.Drawing.Size(232, 22)
        Me.MenuItemStudentReports.Text = "Student Management Reports"
        Me.MenuItemStudentReports.Visible = False
        '
        'ToolStripMenuItem112
        '
        Me.ToolStripMenuItem112.Name = "ToolStripMenuItem112"
        Me.ToolStripMenuItem112.Size = New System.Drawing.Size(229, 6)
        Me.ToolStripMenuItem112.Visible = False
        '
        'StudentBillingReportsToolStripMenuItem
        '
        Me.StudentBillingReportsToolStripMenuItem.Name = "StudentBillingReportsToolStripMenuItem"
        Me.StudentBillingReportsToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.StudentBillingReportsToolStripMenuItem.Text = "Student Billing Reports"
        '
        'ToolStripMenuItem198
        '
        Me.ToolStripMenuItem198.Name = "ToolStripMenuItem198"
        Me.ToolStripMenuItem198.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemAccountsStudent
        '
        Me.MenuItemAccountsStudent.Name = "MenuItemAccountsStudent"
        Me.MenuItemAccountsStudent.Size = New System.Drawing.Size(232, 22)
        Me.MenuItemAccountsStudent.Text = "Accounts"
        '
        'ToolStripMenuItem497
        '
        Me.ToolStripMenuItem497.Name = "ToolStripMenuItem497"
        Me.ToolStripMenuItem497.Size = New System.Drawing.Size(229, 6)
        '
        'ToolStripMenuItemInventoryManagement
        '
        Me.ToolStripMenuItemInventoryManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem47, Me.MenuItemRequisition, Me.ToolStripMenuItem114, Me.MenuItemPriceQuotation, Me.ToolStripMenuItem266, Me.MenuItemPurchaseOrder, Me.ToolStripMenuItem293, Me.InventoryPhysicalEntryToolStripMenuItem, Me.ToolStripMenuItem487, Me.DepartmentStockToolStripMenuItem, Me.ToolStripMenuItem458, Me.DepartmentRequisitionToolStripMenuItem, Me.ToolStripMenuItem488, Me.MenuItemProductSale, Me.ToolStripMenuItem70, Me.MenuItemDueReceive, Me.ToolStripMenuItem492, Me.MenuItemSupplierPayment, Me.ToolStripMenuItem509, Me.MenuItemStockIn, Me.ToolStripMenuItem48, Me.MenuItemStockOut, Me.ToolStripMenuItem49, Me.MenuItemAddItem, Me.ToolStripMenuItem98, Me.MenuItemDuplicateInvoice, Me.ToolStripMenuItem50, Me.CustomerInvoiceToolStripMenuItem, Me.ToolStripMenuItem493, Me.MenuItemUserWiseNetIncome, Me.ToolStripMenuItem292, Me.MenuItemInventoryReports, Me.ToolStripMenuItem99, Me.MenuItemInventoryStatus, Me.ToolStripMenuItem302, Me.MenuItemAccountsInventory, Me.ToolStripMenuItem498})
        Me.ToolStripMenuItemInventoryManagement.Name = "ToolStripMenuItemInventoryManagement"
        Me.ToolStripMenuItemInventoryManagement.Size = New System.Drawing.Size(143, 20)
        Me.ToolStripMenuItemInventoryManagement.Text = "&Inventory Management"
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemRequisition
        '
        Me.MenuItemRequisition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem305, Me.UserToolStripMenuItem, Me.ToolStripMenuItem306, Me.BranchToolStripMenuItem, Me.ToolStripMenuItem307, Me.DepartmentToolStripMenuItem, Me.ToolStripMenuItem456})
        Me.MenuItemRequisition.Name = "MenuItemRequisition"
        Me.MenuItemRequisition.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemRequisition.Text = "Requisition"
        '
        'ToolStripMenuItem305
        '
        Me.ToolStripMenuItem305.Name = "ToolStripMenuItem305"
        Me.ToolStripMenuItem305.Size = New System.Drawing.Size(134, 6)
        '
        'UserToolStripMenuItem
        '
        Me.UserToolStripMenuItem.Name = "UserToolStripMenuItem"
        Me.UserToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.UserToolStripMenuItem.Text = "User"
        '
        'ToolStripMenuItem306
        '
        Me.ToolStripMenuItem306.Name = "ToolStripMenuItem306"
        Me.ToolStripMenuItem306.Size = New System.Drawing.Size(134, 6)
        '
        'BranchToolStripMenuItem
        '
        Me.BranchToolStripMenuItem.Name = "BranchToolStripMenuItem"
        Me.BranchToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.BranchToolStripMenuItem.Text = "Branch"
        '
        'ToolStripMenuItem307
        '
        Me.ToolStripMenuItem307.Name = "ToolStripMenuItem307"
        Me.ToolStripMenuItem307.Size = New System.Drawing.Size(134, 6)
        '
        'DepartmentToolStripMenuItem
        '
        Me.DepartmentToolStripMenuItem.Name = "DepartmentToolStripMenuItem"
        Me.DepartmentToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.DepartmentToolStripMenuItem.Text = "Department"
        '
        'ToolStripMenuItem456
        '
        Me.ToolStripMenuItem456.Name = "ToolStripMenuItem456"
        Me.ToolStripMenuItem456.Size = New System.Drawing.Size(134, 6)
        '
        'ToolStripMenuItem114
        '
        Me.ToolStripMenuItem114.Name = "ToolStripMenuItem114"
        Me.ToolStripMenuItem114.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemPriceQuotation
        '
        Me.MenuItemPriceQuotation.Name = "MenuItemPriceQuotation"
        Me.MenuItemPriceQuotation.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemPriceQuotation.Text = "Price Quotation"
        '
        'ToolStripMenuItem266
        '
        Me.ToolStripMenuItem266.Name = "ToolStripMenuItem266"
        Me.ToolStripMenuItem266.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemPurchaseOrder
        '
        Me.MenuItemPurchaseOrder.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem294, Me.MenuItemPurchaseOrderPrepare, Me.ToolStripMenuItem295, Me.MenuItemPurchaseOrderEdit, Me.ToolStripMenuItem296})
        Me.MenuItemPurchaseOrder.Name = "MenuItemPurchaseOrder"
        Me.MenuItemPurchaseOrder.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemPurchaseOrder.Text = "Purchase Order"
        '
        'ToolStripMenuItem294
        '
        Me.ToolStripMenuItem294.Name = "ToolStripMenuItem294"
        Me.ToolStripMenuItem294.Size = New System.Drawing.Size(259, 6)
        '
        'MenuItemPurchaseOrderPrepare
        '
        Me.MenuItemPurchaseOrderPrepare.Name = "MenuItemPurchaseOrderPrepare"
        Me.MenuItemPurchaseOrderPrepare.Size = New System.Drawing.Size(262, 22)
        Me.MenuItemPurchaseOrderPrepare.Text = "Purchase Order Prepare"
        '
        'ToolStripMenuItem295
        '
        Me.ToolStripMenuItem295.Name = "ToolStripMenuItem295"
        Me.ToolStripMenuItem295.Size = New System.Drawing.Size(259, 6)
        '
        'MenuItemPurchaseOrderEdit
        '
        Me.MenuItemPurchaseOrderEdit.Name = "MenuItemPurchaseOrderEdit"
        Me.MenuItemPurchaseOrderEdit.Size = New System.Drawing.Size(262, 22)
        Me.MenuItemPurchaseOrderEdit.Text = "Purchase Order Edit/Send/Approval"
        '
        'ToolStripMenuItem296
        '
        Me.ToolStripMenuItem296.Name = "ToolStripMenuItem296"
        Me.ToolStripMenuItem296.Size = New System.Drawing.Size(259, 6)
        '
        'ToolStripMenuItem293
        '
        Me.ToolStripMenuItem293.Name = "ToolStripMenuItem293"
        Me.ToolStripMenuItem293.Size = New System.Drawing.Size(311, 6)
        '
        'InventoryPhysicalEntryToolStripMenuItem
        '
        Me.InventoryPhysicalEntryToolStripMenuItem.Name = "InventoryPhysicalEntryToolStripMenuItem"
        Me.InventoryPhysicalEntryToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.InventoryPhysicalEntryToolStripMenuItem.Text = "Inventory Physical Entry"
        '
        'ToolStripMenuItem487
        '
        Me.ToolStripMenuItem487.Name = "ToolStripMenuItem487"
        Me.ToolStripMenuItem487.Size = New System.Drawing.Size(311, 6)
        '
        'DepartmentStockToolStripMenuItem
        '
        Me.DepartmentStockToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem459, Me.RequisitionToolStripMenuItem5, Me.ToolStripMenuItem464, Me.StockInToolStripMenuItem3, Me.ToolStripMenuItem465, Me.StockOutToolStripMenuItem3, Me.ToolStripMenuItem466, Me.StatusToolStripMenuItem3, Me.ToolStripMenuItem476})
        Me.DepartmentStockToolStripMenuItem.Name = "DepartmentStockToolStripMenuItem"
        Me.DepartmentStockToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.DepartmentStockToolStripMenuItem.Text = "Department Item"
        '
        'ToolStripMenuItem459
        '
        Me.ToolStripMenuItem459.Name = "ToolStripMenuItem459"
        Me.ToolStripMenuItem459.Size = New System.Drawing.Size(130, 6)
        '
        'RequisitionToolStripMenuItem5
        '
        Me.RequisitionToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem460, Me.PrepareToolStripMenuItem6, Me.ToolStripMenuItem461, Me.CheckToolStripMenuItem, Me.ToolStripMenuItem477, Me.ApproveToolStripMenuItem6, Me.ToolStripMenuItem472})
        Me.RequisitionToolStripMenuItem5.Name = "RequisitionToolStripMenuItem5"
        Me.RequisitionToolStripMenuItem5.Size = New System.Drawing.Size(133, 22)
        Me.RequisitionToolStripMenuItem5.Text = "Requisition"
        '
        'ToolStripMenuItem460
        '
        Me.ToolStripMenuItem460.Name = "ToolStripMenuItem460"
        Me.ToolStripMenuItem460.Size = New System.Drawing.Size(116, 6)
        '
        'PrepareToolStripMenuItem6
        '
        Me.PrepareToolStripMenuItem6.Name = "PrepareToolStripMenuItem6"
        Me.PrepareToolStripMenuItem6.Size = New System.Drawing.Size(119, 22)
        Me.PrepareToolStripMenuItem6.Text = "Prepare"
        '
        'ToolStripMenuItem461
        '
        Me.ToolStripMenuItem461.Name = "ToolStripMenuItem461"
        Me.ToolStripMenuItem461.Size = New System.Drawing.Size(116, 6)
        '
        'CheckToolStripMenuItem
        '
        Me.CheckToolStripMenuItem.Name = "CheckToolStripMenuItem"
        Me.CheckToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.CheckToolStripMenuItem.Text = "Check"
        '
        'ToolStripMenuItem477
        '
        Me.ToolStripMenuItem477.Name = "ToolStripMenuItem477"
        Me.ToolStripMenuItem477.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem6
        '
        Me.ApproveToolStripMenuItem6.Name = "ApproveToolStripMenuItem6"
        Me.ApproveToolStripMenuItem6.Size = New System.Drawing.Size(119, 22)
        Me.ApproveToolStripMenuItem6.Text = "Approve"
        '
        'ToolStripMenuItem472
        '
        Me.ToolStripMenuItem472.Name = "ToolStripMenuItem472"
        Me.ToolStripMenuItem472.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem464
        '
        Me.ToolStripMenuItem464.Name = "ToolStripMenuItem464"
        Me.ToolStripMenuItem464.Size = New System.Drawing.Size(130, 6)
        '
        'StockInToolStripMenuItem3
        '
        Me.StockInToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem470, Me.ItemReceiveToolStripMenuItem7, Me.ToolStripMenuItem471})
        Me.StockInToolStripMenuItem3.Name = "StockInToolStripMenuItem3"
        Me.StockInToolStripMenuItem3.Size = New System.Drawing.Size(133, 22)
        Me.StockInToolStripMenuItem3.Text = "Stock In"
        '
        'ToolStripMenuItem470
        '
        Me.ToolStripMenuItem470.Name = "ToolStripMenuItem470"
        Me.ToolStripMenuItem470.Size = New System.Drawing.Size(234, 6)
        '
        'ItemReceiveToolStripMenuItem7
        '
        Me.ItemReceiveToolStripMenuItem7.Name = "ItemReceiveToolStripMenuItem7"
        Me.ItemReceiveToolStripMenuItem7.Size = New System.Drawing.Size(237, 22)
        Me.ItemReceiveToolStripMenuItem7.Text = "Item Receive From Distribution"
        '
        'ToolStripMenuItem471
        '
        Me.ToolStripMenuItem471.Name = "ToolStripMenuItem471"
        Me.ToolStripMenuItem471.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStripMenuItem465
        '
        Me.ToolStripMenuItem465.Name = "ToolStripMenuItem465"
        Me.ToolStripMenuItem465.Size = New System.Drawing.Size(130, 6)
        '
        'StockOutToolStripMenuItem3
        '
        Me.StockOutToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem467, Me.ItemConsumeToolStripMenuItem1, Me.ToolStripMenuItem468, Me.ItemReturnToCentralToolStripMenuItem, Me.ToolStripMenuItem469})
        Me.StockOutToolStripMenuItem3.Name = "StockOutToolStripMenuItem3"
        Me.StockOutToolStripMenuItem3.Size = New System.Drawing.Size(133, 22)
        Me.StockOutToolStripMenuItem3.Text = "Stock Out"
        '
        'ToolStripMenuItem467
        '
        Me.ToolStripMenuItem467.Name = "ToolStripMenuItem467"
        Me.ToolStripMenuItem467.Size = New System.Drawing.Size(205, 6)
        '
        'ItemConsumeToolStripMenuItem1
        '
        Me.ItemConsumeToolStripMenuItem1.Name = "ItemConsumeToolStripMenuItem1"
        Me.ItemConsumeToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.ItemConsumeToolStripMenuItem1.Text = "Item Consume/Distribute"
        '
        'ToolStripMenuItem468
        '
        Me.ToolStripMenuItem468.Name = "ToolStripMenuItem468"
        Me.ToolStripMenuItem468.Size = New System.Drawing.Size(205, 6)
        '
        'ItemReturnToCentralToolStripMenuItem
        '
        Me.ItemReturnToCentralToolStripMenuItem.Name = "ItemReturnToCentralToolStripMenuItem"
        Me.ItemReturnToCentralToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ItemReturnToCentralToolStripMenuItem.Text = "Item Return to Central"
        '
        'ToolStripMenuItem469
        '
        Me.ToolStripMenuItem469.Name = "ToolStripMenuItem469"
        Me.ToolStripMenuItem469.Size = New System.Drawing.Size(205, 6)
        '
        'ToolStripMenuItem466
        '
        Me.ToolStripMenuItem466.Name = "ToolStripMenuItem466"
        Me.ToolStripMenuItem466.Size = New System.Drawing.Size(130, 6)
        '
        'StatusToolStripMenuItem3
        '
        Me.StatusToolStripMenuItem3.Name = "StatusToolStripMenuItem3"
        Me.StatusToolStripMenuItem3.Size = New System.Drawing.Size(133, 22)
        Me.StatusToolStripMenuItem3.Text = "Status"
        '
        'ToolStripMenuItem476
        '
        Me.ToolStripMenuItem476.Name = "ToolStripMenuItem476"
        Me.ToolStripMenuItem476.Size = New System.Drawing.Size(130, 6)
        '
        'ToolStripMenuItem458
        '
        Me.ToolStripMenuItem458.Name = "ToolStripMenuItem458"
        Me.ToolStripMenuItem458.Size = New System.Drawing.Size(311, 6)
        '
        'DepartmentRequisitionToolStripMenuItem
        '
        Me.DepartmentRequisitionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem489, Me.ManagementAuthorizationToolStripMenuItem, Me.ToolStripMenuItem490, Me.ManagementApprovalToolStripMenuItem, Me.ToolStripMenuItem491})
        Me.DepartmentRequisitionToolStripMenuItem.Name = "DepartmentRequisitionToolStripMenuItem"
        Me.DepartmentRequisitionToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.DepartmentRequisitionToolStripMenuItem.Text = "Department Requisition Authorize && Approve"
        '
        'ToolStripMenuItem489
        '
        Me.ToolStripMenuItem489.Name = "ToolStripMenuItem489"
        Me.ToolStripMenuItem489.Size = New System.Drawing.Size(217, 6)
        '
        'ManagementAuthorizationToolStripMenuItem
        '
        Me.ManagementAuthorizationToolStripMenuItem.Name = "ManagementAuthorizationToolStripMenuItem"
        Me.ManagementAuthorizationToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ManagementAuthorizationToolStripMenuItem.Text = "Management Authorization"
        '
        'ToolStripMenuItem490
        '
        Me.ToolStripMenuItem490.Name = "ToolStripMenuItem490"
        Me.ToolStripMenuItem490.Size = New System.Drawing.Size(217, 6)
        '
        'ManagementApprovalToolStripMenuItem
        '
        Me.ManagementApprovalToolStripMenuItem.Name = "ManagementApprovalToolStripMenuItem"
        Me.ManagementApprovalToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ManagementApprovalToolStripMenuItem.Text = "Management Approval"
        '
        'ToolStripMenuItem491
        '
        Me.ToolStripMenuItem491.Name = "ToolStripMenuItem491"
        Me.ToolStripMenuItem491.Size = New System.Drawing.Size(217, 6)
        '
        'ToolStripMenuItem488
        '
        Me.ToolStripMenuItem488.Name = "ToolStripMenuItem488"
        Me.ToolStripMenuItem488.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemProductSale
        '
        Me.MenuItemProductSale.Name = "MenuItemProductSale"
        Me.MenuItemProductSale.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemProductSale.Text = "Item Sale"
        '
        'ToolStripMenuItem70
        '
        Me.ToolStripMenuItem70.Name = "ToolStripMenuItem70"
        Me.ToolStripMenuItem70.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemDueReceive
        '
        Me.MenuItemDueReceive.Name = "MenuItemDueReceive"
        Me.MenuItemDueReceive.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemDueReceive.Text = "Due Receive/Add Item"
        '
        'ToolStripMenuItem492
        '
        Me.ToolStripMenuItem492.Name = "ToolStripMenuItem492"
        Me.ToolStripMenuItem492.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemSupplierPayment
        '
        Me.MenuItemSupplierPayment.Name = "MenuItemSupplierPayment"
        Me.MenuItemSupplierPayment.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemSupplierPayment.Text = "Supplier/Party Payment"
        '
        'ToolStripMenuItem509
        '
        Me.ToolStripMenuItem509.Name = "ToolStripMenuItem509"
        Me.ToolStripMenuItem509.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemStockIn
        '
        Me.MenuItemStockIn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem51, Me.MenuItemStockInProductReceive, Me.ToolStripMenuItem52, Me.MenuItemStockInSaleReturn, Me.ToolStripMenuItem53, Me.MenuItemStockInPrdouctLoan, Me.ToolStripMenuItem54, Me.MenuItemStockInLoanReturn, Me.ToolStripMenuItem55, Me.MenuItemStockInProductTransfer, Me.ToolStripMenuItem214, Me.ItemTransferReceiveFromDepartmentToolStripMenuItem, Me.ToolStripMenuItem463})
        Me.MenuItemStockIn.Name = "MenuItemStockIn"
        Me.MenuItemStockIn.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemStockIn.Text = "Stock In"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(279, 6)
        '
        'MenuItemStockInProductReceive
        '
        Me.MenuItemStockInProductReceive.Name = "MenuItemStockInProductReceive"
        Me.MenuItemStockInProductReceive.Size = New System.Drawing.Size(282, 22)
        Me.MenuItemStockInProductReceive.Text = "Item Receive from Party"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(279, 6)
        '
        'MenuItemStockInSaleReturn
        '
        Me.MenuItemStockInSaleReturn.Name = "MenuItemStockInSaleReturn"
        Me.MenuItemStockInSaleReturn.Size = New System.Drawing.Size(282, 22)
        Me.MenuItemStockInSaleReturn.Text = "Item Sale Return"
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(279, 6)
        '
        'MenuItemStockInPrdouctLoan
        '
        Me.MenuItemStockInPrdouctLoan.Name = "MenuItemStockInPrdouctLoan"
        Me.MenuItemStockInPrdouctLoan.Size = New System.Drawing.Size(282, 22)
        Me.MenuItemStockInPrdouctLoan.Text = "Item Loan Taken"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(279, 6)
        '
        'MenuItemStockInLoanReturn
        '
        Me.MenuItemStockInLoanReturn.Name = "MenuItemStockInLoanReturn"
        Me.MenuItemStockInLoanReturn.Size = New System.Drawing.Size(282, 22)
        Me.MenuItemStockInLoanReturn.Text = "Receive Loan Return"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(279, 6)
        '
        'MenuItemStockInProductTransfer
        '
        Me.MenuItemStockInProductTransfer.Name = "MenuItemStockInProductTransfer"
        Me.MenuItemStockInProductTransfer.Size = New System.Drawing.Size(282, 22)
        Me.MenuItemStockInProductTransfer.Text = "Item Transfer Receive From Branch"
        '
        'ToolStripMenuItem214
        '
        Me.ToolStripMenuItem214.Name = "ToolStripMenuItem214"
        Me.ToolStripMenuItem214.Size = New System.Drawing.Size(279, 6)
        '
        'ItemTransferReceiveFromDepartmentToolStripMenuItem
        '
        Me.ItemTransferReceiveFromDepartmentToolStripMenuItem.Name = "ItemTransferReceiveFromDepartmentToolStripMenuItem"
        Me.ItemTransferReceiveFromDepartmentToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.ItemTransferReceiveFromDepartmentToolStripMenuItem.Text = "Item Transfer Receive From Department"
        '
        'ToolStripMenuItem463
        '
        Me.ToolStripMenuItem463.Name = "ToolStripMenuItem463"
        Me.ToolStripMenuItem463.Size = New System.Drawing.Size(279, 6)
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemStockOut
        '
        Me.MenuItemStockOut.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem56, Me.MenuItemStockOutPartyReturn, Me.ToolStripMenuItem58, Me.MenuItemStockOutProductLoan, Me.ToolStripMenuItem59, Me.MenuItemStockOutLoanReturn, Me.ToolStripMenuItem60, Me.MenuItemStockOutProductConsume, Me.ToolStripMenuItem61, Me.MenuItemStockOutProductTransfer, Me.ToolStripMenuItem271, Me.ItemDistributeToDepartmentToolStripMenuItem, Me.ToolStripMenuItem462})
        Me.MenuItemStockOut.Name = "MenuItemStockOut"
        Me.MenuItemStockOut.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemStockOut.Text = "Stock Out"
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(281, 6)
        '
        'MenuItemStockOutPartyReturn
        '
        Me.MenuItemStockOutPartyReturn.Name = "MenuItemStockOutPartyReturn"
        Me.MenuItemStockOutPartyReturn.Size = New System.Drawing.Size(284, 22)
        Me.MenuItemStockOutPartyReturn.Text = "Item Return To Party"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(281, 6)
        '
        'MenuItemStockOutProductLoan
        '
        Me.MenuItemStockOutProductLoan.Name = "MenuItemStockOutProductLoan"
        Me.MenuItemStockOutProductLoan.Size = New System.Drawing.Size(284, 22)
        Me.MenuItemStockOutProductLoan.Text = "Item Loan Given"
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(281, 6)
        '
        'MenuItemStockOutLoanReturn
        '
        Me.MenuItemStockOutLoanReturn.Name = "MenuItemStockOutLoanReturn"
        Me.MenuItemStockOutLoanReturn.Size = New System.Drawing.Size(284, 22)
        Me.MenuItemStockOutLoanReturn.Text = "Loan Return"
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(281, 6)
        '
        'MenuItemStockOutProductConsume
        '
        Me.MenuItemStockOutProductConsume.Name = "MenuItemStockOutProductConsume"
        Me.MenuItemStockOutProductConsume.Size = New System.Drawing.Size(284, 22)
        Me.MenuItemStockOutProductConsume.Text = "Item Consume/Wastage/Remain Adjust"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(281, 6)
        '
        'MenuItemStockOutProductTransfer
        '
        Me.MenuItemStockOutProductTransfer.Name = "MenuItemStockOutProductTransfer"
        Me.MenuItemStockOutProductTransfer.Size = New System.Drawing.Size(284, 22)
        Me.MenuItemStockOutProductTransfer.Text = "Item Transfer To Branch"
        '
        'ToolStripMenuItem271
        '
        Me.ToolStripMenuItem271.Name = "ToolStripMenuItem271"
        Me.ToolStripMenuItem271.Size = New System.Drawing.Size(281, 6)
        '
        'ItemDistributeToDepartmentToolStripMenuItem
        '
        Me.ItemDistributeToDepartmentToolStripMenuItem.Name = "ItemDistributeToDepartmentToolStripMenuItem"
        Me.ItemDistributeToDepartmentToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.ItemDistributeToDepartmentToolStripMenuItem.Text = "Item Distribute To Department"
        '
        'ToolStripMenuItem462
        '
        Me.ToolStripMenuItem462.Name = "ToolStripMenuItem462"
        Me.ToolStripMenuItem462.Size = New System.Drawing.Size(281, 6)
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemAddItem
        '
        Me.MenuItemAddItem.Name = "MenuItemAddItem"
        Me.MenuItemAddItem.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemAddItem.Text = "Add Item"
        Me.MenuItemAddItem.Visible = False
        '
        'ToolStripMenuItem98
        '
        Me.ToolStripMenuItem98.Name = "ToolStripMenuItem98"
        Me.ToolStripMenuItem98.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemDuplicateInvoice
        '
        Me.MenuItemDuplicateInvoice.Name = "MenuItemDuplicateInvoice"
        Me.MenuItemDuplicateInvoice.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemDuplicateInvoice.Text = "Duplicate Invoice/Challan"
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(311, 6)
        '
        'CustomerInvoiceToolStripMenuItem
        '
        Me.CustomerInvoiceToolStripMenuItem.Name = "CustomerInvoiceToolStripMenuItem"
        Me.CustomerInvoiceToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.CustomerInvoiceToolStripMenuItem.Text = "Customer Invoice"
        '
        'ToolStripMenuItem493
        '
        Me.ToolStripMenuItem493.Name = "ToolStripMenuItem493"
        Me.ToolStripMenuItem493.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemUserWiseNetIncome
        '
        Me.MenuItemUserWiseNetIncome.Name = "MenuItemUserWiseNetIncome"
        Me.MenuItemUserWiseNetIncome.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemUserWiseNetIncome.Text = "User Wise Net Income"
        '
        'ToolStripMenuItem292
        '
        Me.ToolStripMenuItem292.Name = "ToolStripMenuItem292"
        Me.ToolStripMenuItem292.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemInventoryReports
        '
        Me.MenuItemInventoryReports.Name = "MenuItemInventoryReports"
        Me.MenuItemInventoryReports.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemInventoryReports.Text = "Reports"
        '
        'ToolStripMenuItem99
        '
        Me.ToolStripMenuItem99.Name = "ToolStripMenuItem99"
        Me.ToolStripMenuItem99.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemInventoryStatus
        '
        Me.MenuItemInventoryStatus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StockToolStripMenuItem, Me.MenuItemInventoryStatusStock, Me.ToolStripMenuItem303, Me.MenuItemInventoryStatusItemReceive, Me.ToolStripMenuItem304, Me.ProfitToolStripMenuItem, Me.ToolStripMenuItem57})
        Me.MenuItemInventoryStatus.Name = "MenuItemInventoryStatus"
        Me.MenuItemInventoryStatus.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemInventoryStatus.Text = "Status"
        '
        'StockToolStripMenuItem
        '
        Me.StockToolStripMenuItem.Name = "StockToolStripMenuItem"
        Me.StockToolStripMenuItem.Size = New System.Drawing.Size(138, 6)
        '
        'MenuItemInventoryStatusStock
        '
        Me.MenuItemInventoryStatusStock.Name = "MenuItemInventoryStatusStock"
        Me.MenuItemInventoryStatusStock.Size = New System.Drawing.Size(141, 22)
        Me.MenuItemInventoryStatusStock.Text = "Stock"
        '
        'ToolStripMenuItem303
        '
        Me.ToolStripMenuItem303.Name = "ToolStripMenuItem303"
        Me.ToolStripMenuItem303.Size = New System.Drawing.Size(138, 6)
        '
        'MenuItemInventoryStatusItemReceive
        '
        Me.MenuItemInventoryStatusItemReceive.Name = "MenuItemInventoryStatusItemReceive"
        Me.MenuItemInventoryStatusItemReceive.Size = New System.Drawing.Size(141, 22)
        Me.MenuItemInventoryStatusItemReceive.Text = "Item Receive"
        '
        'ToolStripMenuItem304
        '
        Me.ToolStripMenuItem304.Name = "ToolStripMenuItem304"
        Me.ToolStripMenuItem304.Size = New System.Drawing.Size(138, 6)
        '
        'ProfitToolStripMenuItem
        '
        Me.ProfitToolStripMenuItem.Name = "ProfitToolStripMenuItem"
        Me.ProfitToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.ProfitToolStripMenuItem.Text = "Profit"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(138, 6)
        '
        'ToolStripMenuItem302
        '
        Me.ToolStripMenuItem302.Name = "ToolStripMenuItem302"
        Me.ToolStripMenuItem302.Size = New System.Drawing.Size(311, 6)
        '
        'MenuItemAccountsInventory
        '
        Me.MenuItemAccountsInventory.Name = "MenuItemAccountsInventory"
        Me.MenuItemAccountsInventory.Size = New System.Drawing.Size(314, 22)
        Me.MenuItemAccountsInventory.Text = "Accounts"
        '
        'ToolStripMenuItem498
        '
        Me.ToolStripMenuItem498.Name = "ToolStripMenuItem498"
        Me.ToolStripMenuItem498.Size = New System.Drawing.Size(311, 6)
        '
        'ToolStripMenuItemAirlineManagement
        '
        Me.ToolStripMenuItemAirlineManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem202, Me.CashManagementToolStripMenuItem, Me.ToolStripMenuItem203, Me.MailCargoManifestToolStripMenuItem, Me.ToolStripMenuItem235, Me.AccountsToolStripMenuItem1, Me.ToolStripMenuItem276, Me.StatusToolStripMenuItem, Me.ToolStripMenuItem274, Me.ReportsToolStripMenuItem1, Me.ToolStripMenuItem387, Me.MenuItemAccountsAirlines, Me.ToolStripMenuItem507})
        Me.ToolStripMenuItemAirlineManagement.Name = "ToolStripMenuItemAirlineManagement"
        Me.ToolStripMenuItemAirlineManagement.Size = New System.Drawing.Size(127, 20)
        Me.ToolStripMenuItemAirlineManagement.Text = "Airline Management"
        '
        'ToolStripMenuItem202
        '
        Me.ToolStripMenuItem202.Name = "ToolStripMenuItem202"
        Me.ToolStripMenuItem202.Size = New System.Drawing.Size(195, 6)
        '
        'CashManagementToolStripMenuItem
        '
        Me.CashManagementToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem207, Me.EBTToolStripMenuItem, Me.ToolStripMenuItem128, Me.MailParcelToolStripMenuItem, Me.ToolStripMenuItem129, Me.InvoiceCollectionToolStripMenuItem, Me.ToolStripMenuItem208, Me.MRToolStripMenuItem, Me.ToolStripMenuItem297, Me.MenuItemAirline_MRTransactionTicker, Me.ToolStripMenuItem309, Me.MenuItemAirline_CollectionFundTransfer, Me.ToolStripMenuItem290, Me.CollectionDepositToBankToolStripMenuItem, Me.ToolStripMenuItem310})
        Me.CashManagementToolStripMenuItem.Name = "CashManagementToolStripMenuItem"
        Me.CashManagementToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.CashManagementToolStripMenuItem.Text = "Cash Management"
        '
        'ToolStripMenuItem207
        '
        Me.ToolStripMenuItem207.Name = "ToolStripMenuItem207"
        Me.ToolStripMenuItem207.Size = New System.Drawing.Size(199, 6)
        '
        'EBTToolStripMenuItem
        '
        Me.EBTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem130, Me.MenuItemAirline_EBTPaymentCollection, Me.ToolStripMenuItem199})
        Me.EBTToolStripMenuItem.Name = "EBTToolStripMenuItem"
        Me.EBTToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.EBTToolStripMenuItem.Text = "EBT"
        '
        'ToolStripMenuItem130
        '
        Me.ToolStripMenuItem130.Name = "ToolStripMenuItem130"
        Me.ToolStripMenuItem130.Size = New System.Drawing.Size(175, 6)
        '
        'MenuItemAirline_EBTPaymentCollection
        '
        Me.MenuItemAirline_EBTPaymentCollection.Name = "MenuItemAirline_EBTPaymentCollection"
        Me.MenuItemAirline_EBTPaymentCollection.Size = New System.Drawing.Size(178, 22)
        Me.MenuItemAirline_EBTPaymentCollection.Text = "Payment Collection"
        '
        'ToolStripMenuItem199
        '
        Me.ToolStripMenuItem199.Name = "ToolStripMenuItem199"
        Me.ToolStripMenuItem199.Size = New System.Drawing.Size(175, 6)
        '
        'ToolStripMenuItem128
        '
        Me.ToolStripMenuItem128.Name = "ToolStripMenuItem128"
        Me.ToolStripMenuItem128.Size = New System.Drawing.Size(199, 6)
        '
        'MailParcelToolStripMenuItem
        '
        Me.MailParcelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem267, Me.MenuItemAirline_MailParcelSendMailParcel, Me.ToolStripMenuItem268, Me.MenuItemAirline_MailParcelCreateCreditInvoice, Me.ToolStripMenuItem269, Me.MenuItemAirline_MailParcelEditCreditInvoice, Me.ToolStripMenuItem275, Me.MenuItemAirline_MailParcelDueCollection, Me.ToolStripMenuItem270, Me.CustomerPaymentToolStripMenuItem, Me.ToolStripMenuItem376, Me.AdjustmentEntryToolStripMenuItem1, Me.ToolStripMenuItem210})
        Me.MailParcelToolStripMenuItem.Name = "MailParcelToolStripMenuItem"
        Me.MailParcelToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.MailParcelToolStripMenuItem.Text = "Mail Parcel"
        '
        'ToolStripMenuItem267
        '
        Me.ToolStripMenuItem267.Name = "ToolStripMenuItem267"
        Me.ToolStripMenuItem267.Size = New System.Drawing.Size(181, 6)
        '
        'MenuItemAirline_MailParcelSendMailParcel
        '
        Me.MenuItemAirline_MailParcelSendMailParcel.Name = "MenuItemAirline_MailParcelSendMailParcel"
        Me.MenuItemAirline_MailParcelSendMailParcel.Size = New System.Drawing.Size(184, 22)
        Me.MenuItemAirline_MailParcelSendMailParcel.Text = "Send Mail Parcel"
        '
        'ToolStripMenuItem268
        '
        Me.ToolStripMenuItem268.Name = "ToolStripMenuItem268"
        Me.ToolStripMenuItem268.Size = New System.Drawing.Size(181, 6)
        '
        'MenuItemAirline_MailParcelCreateCreditInvoice
        '
        Me.MenuItemAirline_MailParcelCreateCreditInvoice.Name = "MenuItemAirline_MailParcelCreateCreditInvoice"
        Me.MenuItemAirline_MailParcelCreateCreditInvoice.Size = New System.Drawing.Size(184, 22)
        Me.MenuItemAirline_MailParcelCreateCreditInvoice.Text = "Create Credit Invoice"
        '
        'ToolStripMenuItem269
        '
        Me.ToolStripMenuItem269.Name = "ToolStripMenuItem269"
        Me.ToolStripMenuItem269.Size = New System.Drawing.Size(181, 6)
        '
        'MenuItemAirline_MailParcelEditCreditInvoice
        '
        Me.MenuItemAirline_MailParcelEditCreditInvoice.Name = "MenuItemAirline_MailParcelEditCreditInvoice"
        Me.MenuItemAirline_MailParcelEditCreditInvoice.Size = New System.Drawing.Size(184, 22)
        Me.MenuItemAirline_MailParcelEditCreditInvoice.Text = "Edit Credit Invoice"
        '
        'ToolStripMenuItem275
        '
        Me.ToolStripMenuItem275.Name = "ToolStripMenuItem275"
        Me.ToolStripMenuItem275.Size = New System.Drawing.Size(181, 6)
        '
        'MenuItemAirline_MailParcelDueCollection
        '
        Me.MenuItemAirline_MailParcelDueCollection.Name = "MenuItemAirline_MailParcelDueCollection"
        Me.MenuItemAirline_MailParcelDueCollection.Size = New System.Drawing.Size(184, 22)
        Me.MenuItemAirline_MailParcelDueCollection.Text = "Due Collection"
        '
        'ToolStripMenuItem270
        '
        Me.ToolStripMenuItem270.Name = "ToolStripMenuItem270"
        Me.ToolStripMenuItem270.Size = New System.Drawing.Size(181, 6)
        '
        'CustomerPaymentToolStripMenuItem
        '
        Me.CustomerPaymentToolStripMenuItem.Name = "CustomerPaymentToolStripMenuItem"
        Me.CustomerPaymentToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CustomerPaymentToolStripMenuItem.Text = "Customer Payment"
        '
        'ToolStripMenuItem376
        '
        Me.ToolStripMenuItem376.Name = "ToolStripMenuItem376"
        Me.ToolStripMenuItem376.Size = New System.Drawing.Size(181, 6)
        '
        'AdjustmentEntryToolStripMenuItem1
        '
        Me.AdjustmentEntryToolStripMenuItem1.Name = "AdjustmentEntryToolStripMenuItem1"
        Me.AdjustmentEntryToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.AdjustmentEntryToolStripMenuItem1.Text = "Adjustment Entry"
        '
        'ToolStripMenuItem210
        '
        Me.ToolStripMenuItem210.Name = "ToolStripMenuItem210"
        Me.ToolStripMenuItem210.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItem129
        '
        Me.ToolStripMenuItem129.Name = "ToolStripMenuItem129"
        Me.ToolStripMenuItem129.Size = New System.Drawing.Size(199, 6)
        '
        'InvoiceCollectionToolStripMenuItem
        '
        Me.InvoiceCollectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem211, Me.MenuItemAirline_InvoiceCollectionCreateInvoice, Me.ToolStripMenuItem212, Me.PaymentCollectionToolStripMenuItem, Me.ToolStripMenuItem384, Me.AdjustmentEntryToolStripMenuItem2, Me.ToolStripMenuItem385, Me.InvoiceSettlementMenuItem, Me.ToolStripMenuItem390})
        Me.InvoiceCollectionToolStripMenuItem.Name = "InvoiceCollectionToolStripMenuItem"
        Me.InvoiceCollectionToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.InvoiceCollectionToolStripMenuItem.Text = "Invoice Collection"
        '
        'ToolStripMenuItem211
        '
        Me.ToolStripMenuItem211.Name = "ToolStripMenuItem211"
        Me.ToolStripMenuItem211.Size = New System.Drawing.Size(175, 6)
        '
        'MenuItemAirline_InvoiceCollectionCreateInvoice
        '
        Me.MenuItemAirline_InvoiceCollectionCreateInvoice.Name = "MenuItemAirline_InvoiceCollectionCreateInvoice"
        Me.MenuItemAirline_InvoiceCollectionCreateInvoice.Size = New System.Drawing.Size(178, 22)
        Me.MenuItemAirline_InvoiceCollectionCreateInvoice.Text = "Create Invoice"
        '
        'ToolStripMenuItem212
        '
        Me.ToolStripMenuItem212.Name = "ToolStripMenuItem212"
        Me.ToolStripMenuItem212.Size = New System.Drawing.Size(175, 6)
        '
        'PaymentCollectionToolStripMenuItem
        '
        Me.PaymentCollectionToolStripMenuItem.Name = "PaymentCollectionToolStripMenuItem"
        Me.PaymentCollectionToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.PaymentCollectionToolStripMenuItem.Text = "Payment Collection"
        '
        'ToolStripMenuItem384
        '
        Me.ToolStripMenuItem384.Name = "ToolStripMenuItem384"
        Me.ToolStripMenuItem384.Size = New System.Drawing.Size(175, 6)
        '
        'AdjustmentEntryToolStripMenuItem2
        '
        Me.AdjustmentEntryToolStripMenuItem2.Name = "AdjustmentEntryToolStripMenuItem2"
        Me.AdjustmentEntryToolStripMenuItem2.Size = New System.Drawing.Size(178, 22)
        Me.AdjustmentEntryToolStripMenuItem2.Text = "Adjustment Entry"
        '
        'ToolStripMenuItem385
        '
        Me.ToolStripMenuItem385.Name = "ToolStripMenuItem385"
        Me.ToolStripMenuItem385.Size = New System.Drawing.Size(175, 6)
        '
        'InvoiceSettlementMenuItem
        '
        Me.InvoiceSettlementMenuItem.Name = "InvoiceSettlementMenuItem"
        Me.InvoiceSettlementMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.InvoiceSettlementMenuItem.Text = "Invoice Settlement"
        '
        'ToolStripMenuItem390
        '
        Me.ToolStripMenuItem390.Name = "ToolStripMenuItem390"
        Me.ToolStripMenuItem390.Size = New System.Drawing.Size(175, 6)
        '
        'ToolStripMenuItem208
        '
        Me.ToolStripMenuItem208.Name = "ToolStripMenuItem208"
        Me.ToolStripMenuItem208.Size = New System.Drawing.Size(199, 6)
        '
        'MRToolStripMenuItem
        '
        Me.MRToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem298, Me.MenuItemAirline_MRAgencyInvoiceEntry, Me.ToolStripMenuItem299, Me.MenuItemAirline_MRPaymentCollection, Me.ToolStripMenuItem300, Me.AdjustmentEntryToolStripMenuItem, Me.ToolStripMenuItem313})
        Me.MRToolStripMenuItem.Name = "MRToolStripMenuItem"
        Me.MRToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.MRToolStripMenuItem.Text = "MR"
        '
        'ToolStripMenuItem298
        '
        Me.ToolStripMenuItem298.Name = "ToolStripMenuItem298"
        Me.ToolStripMenuItem298.Size = New System.Drawing.Size(182, 6)
        '
        'MenuItemAirline_MRAgencyInvoiceEntry
        '
        Me.MenuItemAirline_MRAgencyInvoiceEntry.Name = "MenuItemAirline_MRAgencyInvoiceEntry"
        Me.MenuItemAirline_MRAgencyInvoiceEntry.Size = New System.Drawing.Size(185, 22)
        Me.MenuItemAirline_MRAgencyInvoiceEntry.Text = "Agency Invoice Entry"
        '
        'ToolStripMenuItem299
        '
        Me.ToolStripMenuItem299.Name = "ToolStripMenuItem299"
        Me.ToolStripMenuItem299.Size = New System.Drawing.Size(182, 6)
        '
        'MenuItemAirline_MRPaymentCollection
        '
        Me.MenuItemAirline_MRPaymentCollection.Name = "MenuItemAirline_MRPaymentCollection"
        Me.MenuItemAirline_MRPaymentCollection.Size = New System.Drawing.Size(185, 22)
        Me.MenuItemAirline_MRPaymentCollection.Text = "Payment Collection"
        '
        'ToolStripMenuItem300
        '
        Me.ToolStripMenuItem300.Name = "ToolStripMenuItem300"
        Me.ToolStripMenuItem300.Size = New System.Drawing.Size(182, 6)
        '
        'AdjustmentEntryToolStripMenuItem
        '
        Me.AdjustmentEntryToolStripMenuItem.Name = "AdjustmentEntryToolStripMenuItem"
        Me.AdjustmentEntryToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AdjustmentEntryToolStripMenuItem.Text = "Adjustment Entry"
        '
        'ToolStripMenuItem313
        '
        Me.ToolStripMenuItem313.Name = "ToolStripMenuItem313"
        Me.ToolStripMenuItem313.Size = New System.Drawing.Size(182, 6)
        '
        'ToolStripMenuItem297
        '
        Me.ToolStripMenuItem297.Name = "ToolStripMenuItem297"
        Me.ToolStripMenuItem297.Size = New System.Drawing.Size(199, 6)
        '
        'MenuItemAirline_MRTransactionTicker
        '
        Me.MenuItemAirline_MRTransactionTicker.Name = "MenuItemAirline_MRTransactionTicker"
        Me.MenuItemAirline_MRTransactionTicker.Size = New System.Drawing.Size(202, 22)
        Me.MenuItemAirline_MRTransactionTicker.Text = "Transaction Ticker"
        '
        'ToolStripMenuItem309
        '
        Me.ToolStripMenuItem309.Name = "ToolStripMenuItem309"
        Me.ToolStripMenuItem309.Size = New System.Drawing.Size(199, 6)
        '
        'MenuItemAirline_CollectionFundTransfer
        '
        Me.MenuItemAirline_CollectionFundTransfer.Name = "MenuItemAirline_CollectionFundTransfer"
        Me.MenuItemAirline_CollectionFundTransfer.Size = New System.Drawing.Size(202, 22)
        Me.MenuItemAirline_CollectionFundTransfer.Text = "Collection Fund Transfer"
        '
        'ToolStripMenuItem290
        '
        Me.ToolStripMenuItem290.Name = "ToolStripMenuItem290"
        Me.ToolStripMenuItem290.Size = New System.Drawing.Size(199, 6)
        '
        'CollectionDepositToBankToolStripMenuItem
        '
        Me.CollectionDepositToBankToolStripMenuItem.Name = "CollectionDepositToBankToolStripMenuItem"
        Me.CollectionDepositToBankToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.CollectionDepositToBankToolStripMenuItem.Text = "Collection Fund Deposit"
        '
        'ToolStripMenuItem310
        '
        Me.ToolStripMenuItem310.Name = "ToolStripMenuItem310"
        Me.ToolStripMenuItem310.Size = New System.Drawing.Size(199, 6)
        '
        'ToolStripMenuItem203
        '
        Me.ToolStripMenuItem203.Name = "ToolStripMenuItem203"
        Me.ToolStripMenuItem203.Size = New System.Drawing.Size(195, 6)
        '
        'MailCargoManifestToolStripMenuItem
        '
        Me.MailCargoManifestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem242, Me.MenuItemAirline_MailCargoManifestLoading, Me.ToolStripMenuItem243, Me.MenuItemAirline_MailCargoManifestDestinationReceive, Me.ToolStripMenuItem244, Me.MenuItemAirline_MailCargoManifestCustomerReceive, Me.ToolStripMenuItem245})
        Me.MailCargoManifestToolStripMenuItem.Name = "MailCargoManifestToolStripMenuItem"
        Me.MailCargoManifestToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.MailCargoManifestToolStripMenuItem.Text = "Mail && Cargo Manifest"
        '
        'ToolStripMenuItem242
        '
        Me.ToolStripMenuItem242.Name = "ToolStripMenuItem242"
        Me.ToolStripMenuItem242.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItemAirline_MailCargoManifestLoading
        '
        Me.MenuItemAirline_MailCargoManifestLoading.Name = "MenuItemAirline_MailCargoManifestLoading"
        Me.MenuItemAirline_MailCargoManifestLoading.Size = New System.Drawing.Size(177, 22)
        Me.MenuItemAirline_MailCargoManifestLoading.Text = "Loading"
        '
        'ToolStripMenuItem243
        '
        Me.ToolStripMenuItem243.Name = "ToolStripMenuItem243"
        Me.ToolStripMenuItem243.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItemAirline_MailCargoManifestDestinationReceive
        '
        Me.MenuItemAirline_MailCargoManifestDestinationReceive.Name = "MenuItemAirline_MailCargoManifestDestinationReceive"
        Me.MenuItemAirline_MailCargoManifestDestinationReceive.Size = New System.Drawing.Size(177, 22)
        Me.MenuItemAirline_MailCargoManifestDestinationReceive.Text = "Destination Receive"
        '
        'ToolStripMenuItem244
        '
        Me.ToolStripMenuItem244.Name = "ToolStripMenuItem244"
        Me.ToolStripMenuItem244.Size = New System.Drawing.Size(174, 6)
        '
        'MenuItemAirline_MailCargoManifestCustomerReceive
        '
        Me.MenuItemAirline_MailCargoManifestCustomerReceive.Name = "MenuItemAirline_MailCargoManifestCustomerReceive"
        Me.MenuItemAirline_MailCargoManifestCustomerReceive.Size = New System.Drawing.Size(177, 22)
        Me.MenuItemAirline_MailCargoManifestCustomerReceive.Text = "Customer Receive"
        '
        'ToolStripMenuItem245
        '
        Me.ToolStripMenuItem245.Name = "ToolStripMenuItem245"
        Me.ToolStripMenuItem245.Size = New System.Drawing.Size(174, 6)
        '
        'ToolStripMenuItem235
        '
        Me.ToolStripMenuItem235.Name = "ToolStripMenuItem235"
        Me.ToolStripMenuItem235.Size = New System.Drawing.Size(195, 6)
        '
        'AccountsToolStripMenuItem1
        '
        Me.AccountsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem277, Me.MenuItemAirline_CollectionEntry, Me.ToolStripMenuItem278, Me.MenuItemAirline_BankDeposit, Me.ToolStripMenuItem279, Me.MenuItemAirline_BankReconciliation, Me.ToolStripMenuItem280})
        Me.AccountsToolStripMenuItem1.Name = "AccountsToolStripMenuItem1"
        Me.AccountsToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.AccountsToolStripMenuItem1.Text = "Accounts"
        '
        'ToolStripMenuItem277
        '
        Me.ToolStripMenuItem277.Name = "ToolStripMenuItem277"
        Me.ToolStripMenuItem277.Size = New System.Drawing.Size(261, 6)
        '
        'MenuItemAirline_CollectionEntry
        '
        Me.MenuItemAirline_CollectionEntry.Name = "MenuItemAirline_CollectionEntry"
        Me.MenuItemAirline_CollectionEntry.Size = New System.Drawing.Size(264, 22)
        Me.MenuItemAirline_CollectionEntry.Text = "Collection Entry/Transfer Sattlement"
        '
        'ToolStripMenuItem278
        '
        Me.ToolStripMenuItem278.Name = "ToolStripMenuItem278"
        Me.ToolStripMenuItem278.Size = New System.Drawing.Size(261, 6)
        '
        'MenuItemAirline_BankDeposit
        '
        Me.MenuItemAirline_BankDeposit.Name = "MenuItemAirline_BankDeposit"
        Me.MenuItemAirline_BankDeposit.Size = New System.Drawing.Size(264, 22)
        Me.MenuItemAirline_BankDeposit.Text = "Bank Deposit"
        '
        'ToolStripMenuItem279
        '
        Me.ToolStripMenuItem279.Name = "ToolStripMenuItem279"
        Me.ToolStripMenuItem279.Size = New System.Drawing.Size(261, 6)
        '
        'MenuItemAirline_BankReconciliation
        '
        Me.MenuItemAirline_BankReconciliation.Name = "MenuItemAirline_BankReconciliation"
        Me.MenuItemAirline_BankReconciliation.Size = New System.Drawing.Size(264, 22)
        Me.MenuItemAirline_BankReconciliation.Text = "Bank Reconciliation"
        '
        'ToolStripMenuItem280
        '
        Me.ToolStripMenuItem280.Name = "ToolStripMenuItem280"
        Me.ToolStripMenuItem280.Size = New System.Drawing.Size(261, 6)
        '
        'ToolStripMenuItem276
        '
        Me.ToolStripMenuItem276.Name = "ToolStripMenuItem276"
        Me.ToolStripMenuItem276.Size = New System.Drawing.Size(195, 6)

    End Sub

End Class
