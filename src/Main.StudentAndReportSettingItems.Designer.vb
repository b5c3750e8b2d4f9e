Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItemStudentManagementSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemSettingStudentAcademicInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemStudentManagementSetupLine As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemAccountsManagementSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAccountsManagementSetupLine As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemStudentManagement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStudentManagementAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemStudentManagementAdminLine As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemAccountsManagementAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAccountsManagementAdminLine As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemStudentInformation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemStudentBillPayment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemSettingMembers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemHRMReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator

    Friend WithEvents MenuItemSettingCustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripSeparator

    Friend WithEvents MenuItemSettingParty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemSMSEmailCommunication As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MainMenuLIS As ToolStripMenuItem
    Friend WithEvents MenuItemPatientManagementExportData As ToolStripMenuItem
    Friend WithEvents ToolStripSeparatorSubPMS26 As ToolStripSeparator
    Friend WithEvents MenuItemPatientManagementImportData As ToolStripMenuItem
    Friend WithEvents ToolStripSeparatorSubPMS27 As ToolStripSeparator
    Friend WithEvents ToolStripSeparatorPMS8 As ToolStripSeparator
    Friend WithEvents ToolStripSeparatorPMS11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MainMenuPatientRegistration As ToolStripMenuItem
    Friend WithEvents ToolStripSeparatorPMS1 As ToolStripSeparator
    Friend WithEvents MainMenuPatientPaymentRefundExpenses As ToolStripMenuItem
    Friend WithEvents PictureBoxPatientManagement As PictureBox
    Friend WithEvents PictureBoxInventoryManagement As PictureBox
    Friend WithEvents MenuItemSettingReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemSettingStudentReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemSettingInventoryReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem95 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemSettingHRMReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem96 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemEditAttendance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem97 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemAddItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem98 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemDuplicateInvoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem99 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItemOthers As ToolStripMenuItem
End Class
