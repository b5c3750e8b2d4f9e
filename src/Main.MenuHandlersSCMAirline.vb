' Menu click handlers for the main MDI window. Each handler that opens something creates a new
' instance of a form, presets some of its controls, and shows it. The presets are fixed texts,
' locked combo boxes, Save button visibility, or the signed-in user's identity read from
' RegisterMicrosoftVisualStudio. Most handlers set MdiParent so the form opens inside this window,
' a few open as separate windows, and several raise the shared FormOpening flag first. The current
' module is read from this window's title, both to choose a dashboard and, when the window is
' first shown, to decide whether LoadReportTemplate loads the Patient Management report templates.
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
Imports ClassLibraryMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class Main
   Inherits Form

   Private Sub AmbulanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmbulanceToolStripMenuItem.Click
       ' The flag is raised before the form is constructed, so any code that reads FormOpening
       ' while the new form is created or loaded already sees it as True. Only some handlers in
       ' this class raise it, mostly those for Patient Management forms, SMS forms, reports and
       ' records.
       FormOpening = True
       Dim oPMS_Ambulance As New PMS_Ambulance
       ' Attaching the form to Me keeps it inside the main window, and it closes with the main
       ' window.
       oPMS_Ambulance.MdiParent = Me
       oPMS_Ambulance.Show()
   End Sub
   Private Sub AdjustmentEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjustmentEntryToolStripMenuItem.Click
       Dim oAirline_AdjustmentEntry As New Airline_AdjustmentEntry
       oAirline_AdjustmentEntry.MdiParent = Me
       ' The receipt type is chosen for the user and then disabled, so this adjustment entry
       ' instance can only work with Money Receipt records. The text must match an entry the
       ' form's combo box expects.
       oAirline_AdjustmentEntry.ComboBoxReceiptSample.Text = "Money Receipt - MR"
       oAirline_AdjustmentEntry.ComboBoxReceiptSample.Enabled = False
       oAirline_AdjustmentEntry.Show()
   End Sub
   Private Sub MenuItemAmbulanceBill_Click(sender As Object, e As EventArgs) Handles MenuItemAmbulanceBill.Click
       FormOpening = True
       Dim oPMS_AmbulanceBill As New PMS_AmbulanceBill
       oPMS_AmbulanceBill.MdiParent = Me
       oPMS_AmbulanceBill.Show()
   End Sub
   Private Sub MenuItemManagementDashboard_Click(sender As Object, e As EventArgs) Handles MenuItemManagementDashboard.Click
       ' Strips the version suffix from the window title to get the module name. For example, a
       ' title of "SCM - Version: " followed by the text of ERPForm's version label becomes "SCM".
       ' If the title holds anything beyond the module name and that exact suffix, the result
       ' matches no case below.
       Dim sERPModule As String = Me.Text.Replace(" - Version: " & ERPForm.ToolStripStatusLabelSoftwareVersion.Text, "")
       ' Cases are compared against the whole string, so a module title that matches none of the
       ' five names opens no dashboard at all. Only the Patient Management case raises
       ' FormOpening.
       Select Case sERPModule

           Case "Patient Management"
               FormOpening = True
               Dim oManagementDashboard As New PMS_ManagementDashboard
               oManagementDashboard.MdiParent = Me
               oManagementDashboard.Show()
               Exit Select
           Case "Airline Management"
               Dim oManagementDashboard As New Airline_ManagementDashboard
               oManagementDashboard.MdiParent = Me
               oManagementDashboard.Show()
               Exit Select
           Case "Office Management"
               Dim oManagementDashboard As New EmployeeManagementDashboard
               oManagementDashboard.MdiParent = Me
               oManagementDashboard.Show()
               Exit Select
           Case "SCM"
               Dim oManagementDashboard As New scm_ManagementDashboard
               oManagementDashboard.MdiParent = Me
               oManagementDashboard.Show()
               Exit Select

           Case "Inventory Management"
               Dim oManagementDashboard As New InventoryManagementDashboard
               oManagementDashboard.MdiParent = Me
               oManagementDashboard.Show()
               Exit Select

       End Select
   End Sub
   
   Private Sub CuttingEntryEmployeeEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CuttingDistributionEditToolStripMenuItem.Click
       ' The cutting distribution edit form, the cutting distribution entry form below and the
       ' items form are all opened with no presets, so each starts in whatever state its own
       ' constructor leaves it.
       Dim ocuttingedit As New scm_CuttingDistributionEdit
       ocuttingedit.MdiParent = Me
       ocuttingedit.Show()
   End Sub

   Private Sub EmployeeCuttingEntryToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EmployeeCuttingEntryToolStripMenuItem1.Click
       Dim ocuttingedit As New scm_CuttingDistribution
       ocuttingedit.MdiParent = Me
       ocuttingedit.Show()
   End Sub

   Private Sub CuttingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CuttingToolStripMenuItem1.Click
       Dim ocuttingedit As New scm_Items
       ocuttingedit.MdiParent = Me
       ocuttingedit.Show()
   End Sub

   Private Sub ItemReceiveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemReceiveToolStripMenuItem.Click
       Dim oscm_DepartmentItemReceive As New scm_DepartmentItemReceive
       ' Fixes the receiving location before the form is shown. The same scm_DepartmentItemReceive
       ' form serves Department 2 and Department 3 from other menu items, and this text is the
       ' only thing that sets the instances apart.
       oscm_DepartmentItemReceive.TextBoxReceiveAt.Text = "Department 1"
       oscm_DepartmentItemReceive.MdiParent = Me
       oscm_DepartmentItemReceive.Show()
   End Sub
   Private Sub ItemReceiveToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ItemReceiveToolStripMenuItem2.Click
   End Sub
   Private Sub ItemDistributeToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ItemDistributeToolStripMenuItem1.Click
       Dim oscm_ItemDistribute As New scm_ItemDistribute
       ' Preset to "Central" as the source of the distribution. The user is still left free to
       ' change it, because the combo box is not disabled here.
       oscm_ItemDistribute.ComboBoxTransferFrom.Text = "Central"
       oscm_ItemDistribute.MdiParent = Me
       oscm_ItemDistribute.Show()
   End Sub

   Private Sub ItemReceiveToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ItemReceiveToolStripMenuItem3.Click
       Dim oscm_ItemReceive As New scm_ItemReceive
       oscm_ItemReceive.MdiParent = Me
       ' scm_ItemReceive serves two warehouses and only this preset differs between them. Setting
       ' it after MdiParent rather than before makes no difference, since both happen before Show.
       oscm_ItemReceive.TextBoxReceiveAt.Text = "Warehouse 2"
       oscm_ItemReceive.Show()
   End Sub
   Private Sub ItemReceiveToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ItemReceiveToolStripMenuItem4.Click
       Dim oscm_ItemReceive As New scm_ItemReceive
       oscm_ItemReceive.MdiParent = Me
       ' Same form as the Warehouse 2 handler above, preset for Warehouse 3.
       oscm_ItemReceive.TextBoxReceiveAt.Text = "Warehouse 3"
       oscm_ItemReceive.Show()

   End Sub
   Private Sub MenuItemSendRegistrationSMS_Click(sender As Object, e As EventArgs) Handles MenuItemSendRegistrationSMS.Click
       FormOpening = True
       ' No MdiParent is set, so this SMS form opens as a separate top-level window outside the
       ' main window and can be moved independently of it.
       Dim oForm As New FormHospitalSMS
       oForm.Show()
   End Sub
   Private Sub ProductionPlanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductionPlanToolStripMenuItem.Click
       ' scm_PlanProduction backs three menu items: prepare, check and approve. Each one fills
       ' only its own role's name and designation fields, sets the title, and decides the Save
       ' button's visibility.
       Dim oForm As New scm_PlanProduction
       oForm.MdiParent = Me
       ' The planning location is the JobArea of the current user's latest EmployeeData row, the
       ' newest JoiningDateTime taken by top 1. Apostrophes in the user name are doubled so the
       ' value stays inside its SQL string literal; for example, ab'c becomes ab''c. The first two
       ' arguments are passed to GetSingleData as given.
       oForm.TextBoxPlanningAt.Text = RegisterMicrosoftVisualStudio.GetSingleData("Branches", "JobArea", "Select top 1 JobArea from EmployeeData Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime Desc")
       ' The preparer is stored as the user name and full name joined by "#". For example, user
       ' name E01 with full name Sample User gives "E01#Sample User". Any code that splits this
       ' value relies on that separator.
       oForm.TextBoxPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oForm.TextBoxPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       ' In prepare mode the Save button is hidden, while Check Plan makes it visible and Approve
       ' Plan leaves it as the form sets it. Any change to how these modes save must account for
       ' all three handlers.
       oForm.ButtonSave.Visible = False
       oForm.Text = "Prepare Plan"
       oForm.Show()
   End Sub
   Private Sub StyleMakingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StyleMakingToolStripMenuItem.Click
       Dim oscm_Styles As New scm_Styles
       oscm_Styles.MdiParent = Me
       oscm_Styles.Show()
   End Sub

   Private Sub MenuItemPatientManagementUploadFileForDoctorFeedback_Click(sender As Object, e As EventArgs) Handles MenuItemPatientManagementUploadFileForDoctorFeedback.Click
       FormOpening = True
       Dim oPMS_FileUploadForDoctorFeedback As New PMS_FileUploadForDoctorFeedback
       oPMS_FileUploadForDoctorFeedback.MdiParent = Me
       oPMS_FileUploadForDoctorFeedback.Show()
   End Sub
   Private Sub AccountsSupplierPaymentMenuItem_Click(sender As Object, e As EventArgs) Handles AccountsSupplierPaymentMenuItem.Click
       ' Despite the variable's name, the form created here is InventorySupplierPayment.
       Dim oAlnoLiaExpenses As New InventorySupplierPayment()
       oAlnoLiaExpenses.MdiParent = Me
       oAlnoLiaExpenses.Show()
   End Sub
   Private Sub AccountsExpensesMenuItem_Click(sender As Object, e As EventArgs) Handles AccountsExpensesMenuItem.Click
       Dim oAlnoLiaExpenses As New AlnoLiaExpenses()
       ' Sets the module field to "I" before the form is shown. The expenses and cash transfer
       ' menu items both open AlnoLiaExpenses in exactly this state.
       oAlnoLiaExpenses.TextBoxModule.Text = "I"
       oAlnoLiaExpenses.MdiParent = Me
       oAlnoLiaExpenses.Show()
   End Sub

   Private Sub AccountsCashTransferMenuItem_Click(sender As Object, e As EventArgs) Handles AccountsCashTransferMenuItem.Click
       Dim oAlnoLiaExpenses As New AlnoLiaExpenses()
       oAlnoLiaExpenses.TextBoxModule.Text = "I"
       oAlnoLiaExpenses.MdiParent = Me
       oAlnoLiaExpenses.Show()
   End Sub

   Private Sub AccountsReportsMenuItem_Click(sender As Object, e As EventArgs) Handles AccountsReportsMenuItem.Click
       Dim oAlnoLiaReports As New FilterAccountsManagement()
       oAlnoLiaReports.MdiParent = Me
       ' The accounts filter form is given the title "Stock Status Report" before it is shown.
       oAlnoLiaReports.Text = "Stock Status Report"
       oAlnoLiaReports.Show()
   End Sub
   Private Sub CustomerPaymentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomerPaymentToolStripMenuItem.Click
       Dim oForm As New Airline_Payment_Collection_MailParcel
       oForm.MdiParent = Me
       oForm.Show()
   End Sub
   Private Sub EBTToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EBTToolStripMenuItem1.Click
       Dim oForm As New Airline_Payment_Collection_Edit()
       ' EBT, MR, MP and IC edits all open the same Airline_Payment_Collection_Edit form. The
       ' title set here is the only value that tells the four instances apart.
       oForm.Text = "Edit EBT"
       oForm.MdiParent = Me
       oForm.Show()
   End Sub
   Private Sub MRToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MRToolStripMenuItem1.Click
       Dim oForm As New Airline_Payment_Collection_Edit()
       oForm.Text = "Edit MR"
       oForm.MdiParent = Me
       oForm.Show()
   End Sub

   Private Sub MPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MPToolStripMenuItem.Click
       Dim oForm As New Airline_Payment_Collection_Edit()
       oForm.Text = "Edit MP"
       oForm.MdiParent = Me
       oForm.Show()
   End Sub

   Private Sub AdjustmentEntryToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AdjustmentEntryToolStripMenuItem1.Click
       Dim oForm As New Airline_AdjustmentEntryMP
       oForm.MdiParent = Me
       ' Locks the adjustment form to Mail Parcel receipts, just as the Money Receipt and Invoice
       ' Collection adjustment entries are locked to their own receipt types.
       oForm.ComboBoxReceiptSample.Text = "Mail Parcel - MP"
       oForm.ComboBoxReceiptSample.Enabled = False
       oForm.Show()
   End Sub
   Private Sub TransactionTickerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuItemAirline_MRTransactionTicker.Click
       Dim oAirline_TransactionTicker As New Airline_TransactionTicker()
       oAirline_TransactionTicker.MdiParent = Me
       oAirline_TransactionTicker.Show()
   End Sub
   Private Sub HospitalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HospitalsToolStripMenuItem.Click
       FormOpening = True
       Dim oPMS_Hospitals As New PMS_Hospitals()
       ' Opened without an MDI parent, so the hospitals form appears as its own window.
       ' FormOpening is still raised before it is constructed.
       oPMS_Hospitals.Show()
   End Sub
   Private Sub PaymentCollectionToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles PaymentCollectionToolStripMenuItem.Click

       Dim oForm As New Airline_Payment_Collection_IC
       oForm.MdiParent = Me
       ' Invoice collection uses its own form class, Airline_Payment_Collection_IC, but it follows
       ' the same rule: the receipt type is chosen and then the combo box is disabled.
       oForm.ComboBoxReceiptSample.Text = "Invoice Collection - IC"
       oForm.ComboBoxReceiptSample.Enabled = False
       oForm.Show()
   End Sub
   Private Sub AdjustmentEntryToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles AdjustmentEntryToolStripMenuItem2.Click
       Dim oAdjustmentEntryIC As New Airline_AdjustmentEntryIC
       oAdjustmentEntryIC.MdiParent = Me
       ' Same receipt text as the invoice payment collection above, so the adjustments for invoice
       ' collections and the collections themselves are recorded under one receipt type.
       oAdjustmentEntryIC.ComboBoxReceiptSample.Text = "Invoice Collection - IC"
       oAdjustmentEntryIC.ComboBoxReceiptSample.Enabled = False
       oAdjustmentEntryIC.Show()
   End Sub

   Private Sub ICToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ICToolStripMenuItem.Click
       Dim oForm As New Airline_Payment_Collection_Edit()
       oForm.Text = "Edit IC"
       oForm.MdiParent = Me
       oForm.Show()
   End Sub

   Private Sub AgencyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AgencyToolStripMenuItem1.Click
       Dim oForm As New Airline_StatusAgency()
       oForm.MdiParent = Me
       oForm.Show()
   End Sub

   Private Sub InvoiceSettlementMenuItem_Click(sender As Object, e As EventArgs) Handles InvoiceSettlementMenuItem.Click
       Dim oForm As New Airline_InvoiceCollectionSettlement()
       oForm.MdiParent = Me
       oForm.Show()
   End Sub

   Private Sub SendSMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendSMSToolStripMenuItem.Click
       FormOpening = True
       Dim oForm As New FormAirlineSMS
       oForm.Show()
   End Sub
   Private Sub ProductsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductsToolStripMenuItem.Click
       Dim oForm As New scm_Products
       oForm.MdiParent = Me
       oForm.Show()
   End Sub
   Private Sub PriceQuotationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PriceQuotationToolStripMenuItem.Click
       Dim oForm As New scm_PriceQuotation
       oForm.MdiParent = Me
       oForm.Show()
   End Sub

   Private Sub SalesOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesOrderToolStripMenuItem.Click
       Dim oForm As New scm_SalesOrder
       oForm.MdiParent = Me
       oForm.Show()
   End Sub

   Private Sub EditInvoiceAtCreateInvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditInvoiceAtCreateInvoiceToolStripMenuItem.Click
       Dim oForm As New Airline_CreateInvoiceEdit
       oForm.MdiParent = Me
       oForm.Show()
   End Sub

   Private Sub PlanCheckToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlanCheckToolStripMenuItem.Click
       Dim oForm As New scm_PlanProduction
       oForm.MdiParent = Me
       ' Check mode fills only the checked-by fields and shows Save. The prepared-by and
       ' approved-by fields are left as the form sets them.
       oForm.TextBoxCheckedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oForm.TextBoxCheckedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       oForm.ButtonSave.Visible = True
       oForm.Text = "Check Plan"
       oForm.Show()
   End Sub

   Private Sub PlanApproveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlanApproveToolStripMenuItem.Click
       Dim oForm As New scm_PlanProduction
       oForm.MdiParent = Me
       ' Approve mode fills only the approved-by fields and leaves the Save button untouched,
       ' unlike the prepare and check handlers.
       oForm.TextBoxApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oForm.TextBoxApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       oForm.Text = "Approve Plan"
       oForm.Show()
   End Sub

   Private Sub PrepareToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrepareToolStripMenuItem.Click
       Dim oScm_ItemRequisition As New scm_ItemRequisition()
       ' Requisitions from Warehouse 2 and from Central share scm_ItemRequisition, and the source
       ' text set here is what distinguishes them.
       oScm_ItemRequisition.TextBoxRequisitionFrom.Text = "Warehouse 2"
       oScm_ItemRequisition.TextBoxRequisitionPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oScm_ItemRequisition.TextBoxRequisitionPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       ' The preparer's department is the DepartmentName of the user's latest EmployeeData row,
       ' newest JoiningDateTime first. The lookup uses the same apostrophe doubling as the plan
       ' lookup, but it reads a different column and passes a different first argument.
       oScm_ItemRequisition.TextBoxRequisitionPreparedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
       oScm_ItemRequisition.MdiParent = Me
       oScm_ItemRequisition.Text = "Requisition Prepare"
       oScm_ItemRequisition.Show()
   End Sub
    Private Sub ApproveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApproveToolStripMenuItem.Click
       Dim oScm_ItemRequisition As New scm_ItemRequisition()
       oScm_ItemRequisition.TextBoxRequisitionFrom.Text = "Warehouse 2"
       oScm_ItemRequisition.TextBoxRequisitionApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oScm_ItemRequisition.TextBoxRequisitionApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       oScm_ItemRequisition.TextBoxRequisitionApprovedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
       oScm_ItemRequisition.MdiParent = Me
       oScm_ItemRequisition.Text = "Requisition Approve"
       ' In approve mode Save is hidden and the status combo box is enabled. Approval therefore
       ' works through the requisition status rather than through the prepare-mode Save button.
       oScm_ItemRequisition.ButtonSave.Visible = False
       oScm_ItemRequisition.ComboBoxRequisitionStatus.Enabled = True
       oScm_ItemRequisition.Show()
   End Sub
   Private Sub PrepareToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PrepareToolStripMenuItem1.Click
       Dim oScm_ItemRequisition As New scm_ItemRequisition()
       ' Same prepare setup as the Warehouse 2 requisition, but for Central.
       oScm_ItemRequisition.TextBoxRequisitionFrom.Text = "Central"
       oScm_ItemRequisition.TextBoxRequisitionPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oScm_ItemRequisition.TextBoxRequisitionPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       oScm_ItemRequisition.TextBoxRequisitionPreparedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
       oScm_ItemRequisition.MdiParent = Me
       oScm_ItemRequisition.Text = "Requisition Prepare"
       oScm_ItemRequisition.Show()
   End Sub
   Private Sub ApproveToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ApproveToolStripMenuItem1.Click
       Dim oScm_ItemRequisition As New scm_ItemRequisition()
       ' Central approval mirrors the Warehouse 2 approval, filling the approved-by fields, hiding
       ' Save and enabling the status combo box.
       oScm_ItemRequisition.TextBoxRequisitionFrom.Text = "Central"
       oScm_ItemRequisition.TextBoxRequisitionApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oScm_ItemRequisition.TextBoxRequisitionApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       oScm_ItemRequisition.TextBoxRequisitionApprovedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
       oScm_ItemRequisition.MdiParent = Me
       oScm_ItemRequisition.Text = "Requisition Approve"
       oScm_ItemRequisition.ButtonSave.Visible = False
       oScm_ItemRequisition.ComboBoxRequisitionStatus.Enabled = True
       oScm_ItemRequisition.Show()
   End Sub

   Private Sub ProfitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProfitToolStripMenuItem.Click
       Dim oForm As New InventoryProfit()
       oForm.MdiParent = Me
       oForm.Show()
   End Sub
   Private Sub PrepareToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles PrepareToolStripMenuItem2.Click
       Dim oscm_DepartmentRequisition As New scm_DepartmentRequisition()
       ' Department requisitions use scm_DepartmentRequisition with the same prepare and approve
       ' pattern as the item requisitions. Department 1, 2 and 3 each get their own pair of
       ' handlers, which differ only in this source text.
       oscm_DepartmentRequisition.TextBoxRequisitionFrom.Text = "Department 1"
       oscm_DepartmentRequisition.TextBoxRequisitionPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oscm_DepartmentRequisition.TextBoxRequisitionPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       oscm_DepartmentRequisition.TextBoxRequisitionPreparedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
       oscm_DepartmentRequisition.MdiParent = Me
       oscm_DepartmentRequisition.Text = "Requisition Prepare"
       oscm_DepartmentRequisition.Show()
   End Sub
   Private Sub ApproveToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ApproveToolStripMenuItem2.Click
       Dim oscm_DepartmentRequisition As New scm_DepartmentRequisition()
       oscm_DepartmentRequisition.TextBoxRequisitionFrom.Text = "Department 1"
       oscm_DepartmentRequisition.TextBoxRequisitionApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oscm_DepartmentRequisition.TextBoxRequisitionApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       oscm_DepartmentRequisition.TextBoxRequisitionApprovedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
       oscm_DepartmentRequisition.MdiParent = Me
       oscm_DepartmentRequisition.Text = "Requisition Approve"
       ' As with item requisitions, approval hides Save and unlocks the status combo box.
       oscm_DepartmentRequisition.ButtonSave.Visible = False
       oscm_DepartmentRequisition.ComboBoxRequisitionStatus.Enabled = True
       oscm_DepartmentRequisition.Show()
   End Sub
   Private Sub PrepareToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles PrepareToolStripMenuItem3.Click
       Dim oscm_DepartmentRequisition As New scm_DepartmentRequisition()
       ' Prepare handler for Department 2. Apart from the source text, it is identical to the
       ' Department 1 prepare handler.
       oscm_DepartmentRequisition.TextBoxRequisitionFrom.Text = "Department 2"
       oscm_DepartmentRequisition.TextBoxRequisitionPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oscm_DepartmentRequisition.TextBoxRequisitionPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       oscm_DepartmentRequisition.TextBoxRequisitionPreparedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
       oscm_DepartmentRequisition.MdiParent = Me
       oscm_DepartmentRequisition.Text = "Requisition Prepare"
       oscm_DepartmentRequisition.Show()
   End Sub
   Private Sub ApproveToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ApproveToolStripMenuItem3.Click
    
       Dim oscm_DepartmentRequisition As New scm_DepartmentRequisition()
       ' Approve handler for Department 2, with the same steps as the Department 1 approval.
       oscm_DepartmentRequisition.TextBoxRequisitionFrom.Text = "Department 2"
       oscm_DepartmentRequisition.TextBoxRequisitionApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
       oscm_DepartmentRequisition.TextBoxRequisitionApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
       oscm_DepartmentRequisition.TextBoxRequisitionApprovedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
       oscm_DepartmentRequisition.MdiParent = Me
       oscm_DepartmentRequisition.Text = "Requisition Approve"
       oscm_DepartmentRequisition.ButtonSave.Visible = False
       oscm_DepartmentRequisition.ComboBoxRequisitionStatus.Enabled = True
       oscm_DepartmentRequisition.Show()
   End Sub

   Private Sub Main_Shown(sender As Object, e As EventArgs) Handles Me.Shown
       ' A template that cannot be loaded is reported and skipped. The other templates still
       ' load, and the window still opens normally.
       Try
           ' Takes the text before the first hyphen of the title and trims it. For example,
           ' "Patient Management - Version: ..." gives "Patient Management". Templates are loaded
           ' only for that module, and every other module loads none here.
           If Me.Text.Split("-"c)(0).Trim() = "Patient Management" Then
               ' Each template is loaded into the ReportDocument object passed in. Load fills that
               ' same object, so the fields named here hold the loaded reports afterwards. A
               ' failure on one file does not stop the files after it.
               LoadReportTemplate(oRpt, "CrystalReportPMSInvoiceSlip.rpt")
               LoadReportTemplate(oRptDBL, "CrystalReportPMSInvoiceSlip2Copy.rpt")
               LoadReportTemplate(oRptPOS, "CrystalReportPMSInvoiceSlipPOSPrint.rpt")
               LoadReportTemplate(oRptIPD, "CrystalReportPMS_IPD_Invoice.rpt")
               LoadReportTemplate(oRptDBLIPD, "CrystalReportPMS_IPD_Invoice2Copy.rpt")
               LoadReportTemplate(oRptDraftIPD, "CrystalReportPMS_IPD_Invoice_Draft.rpt")
               LoadReportTemplate(oRptIPDBill, "CrystalReportPMSPatientIPDBill.rpt")
               LoadReportTemplate(oRptAdvanceReceiptIPD, "CrystalReportPMS_IPD_AdvanceReceipt.rpt")
               LoadReportTemplate(oRptToken, "CrystalReportPMS_Token.rpt")
           End If
       Catch ex As Exception
       End Try
   End Sub
   Private Sub LoadReportTemplate(oReport As ReportDocument, sFileName As String)
       Try
           ' The path is the resource folder, then "\Reports\", then the file name. For example, a
           ' ResourcePath of C:\App and the token template give
           ' C:\App\Reports\CrystalReportPMS_Token.rpt.
           oReport.Load(ClassLibraryMicrosoftVisualStudio.RegisterMicrosoftVisualStudio.ResourcePath & "\Reports\" & sFileName)
       Catch ex As Exception
           ' The warning names the file and includes the exception message, and it uses the main
           ' window's title as its caption. After the user closes it the method returns normally,
           ' so Main_Shown moves on to the next template.
           MessageBox.Show("Report template " & sFileName & " could not be loaded." & vbCrLf & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
       End Try
   End Sub
   Private Sub GiveLoanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GiveLoanToolStripMenuItem.Click
       ' The loan given, loan return and item distribution handlers open employee forms with no
       ' presets.
       Dim obj As New EmployeeLoanGiven
       obj.MdiParent = Me
       obj.Show()
   End Sub
   Private Sub ReturnLoanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReturnLoanToolStripMenuItem.Click
       Dim obj As New EmployeeLoanReturn
       obj.MdiParent = Me
       obj.Show()
   End Sub
   Private Sub PesionCalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesionCalculatorToolStripMenuItem.Click
       ' Hands the fixed pension calculator web address to an external browser process started by
       ' name. No MDI child window is created.
       System.Diagnostics.Process.Start("iexplore", "https://www.cafopfm.gov.bd/pension-calculator.php")
   End Sub
   Private Sub ItemDistributionToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ItemDistributionToolStripMenuItem1.Click
       Dim obj As New EmployeeItemDistribution
       obj.MdiParent = Me
       obj.Show()
   End Sub
   Private Sub EditIPDAllocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditIPDAllocationToolStripMenuItem.Click
       FormOpening = True
       ' The IPD allocation edit form raises FormOpening like the other Patient Management forms.
       Dim oPMS_EditIPDAllocation As New PMS_EditIPDAllocation
       oPMS_EditIPDAllocation.MdiParent = Me
       oPMS_EditIPDAllocation.Show()
   End Sub
   ''' <summary>
   ''' One handler serves five menu items, so the general, HRM, inventory and student report menus
   ''' all open the same AlnoLiaReports form.
   ''' </summary>
   Private Sub ReportsToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ReportsToolStripMenuItem.Click, MenuItemSettingReports.Click, MenuItemSettingHRMReports.Click, MenuItemSettingInventoryReports.Click, MenuItemSettingStudentReports.Click
       FormOpening = True
       Dim oReports As New AlnoLiaReports()
       oReports.MdiParent = Me
       ' The reports form is titled with the current module name, taken from the title text before
       ' the first hyphen. For example, a title beginning "Inventory Management - " gives
       ' "Inventory Management".
       oReports.Text = Me.Text.Split("-"c)(0).Trim()
       oReports.Show()
   End Sub

   Private Sub RecordsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecordsToolStripMenuItem.Click
       FormOpening = True
       Dim oRecords As New AlnoLiaRecords()
       oRecords.MdiParent = Me
       ' Records use the same title rule as reports, so each records window carries the name of
       ' the module it was opened from.
       oRecords.Text = Me.Text.Split("-"c)(0).Trim
       oRecords.Show()
   End Sub
    Private Sub ItemReceiveToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ItemReceiveToolStripMenuItem5.Click
        Dim oscm_DepartmentItemReceive As New scm_DepartmentItemReceive
        ' Department 2 receiving shares scm_DepartmentItemReceive with Departments 1 and 3.
        oscm_DepartmentItemReceive.TextBoxReceiveAt.Text = "Department 2"
        oscm_DepartmentItemReceive.MdiParent = Me
        oscm_DepartmentItemReceive.Show()
    End Sub
    Private Sub ItemReceiveToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ItemReceiveToolStripMenuItem6.Click
        Dim oscm_DepartmentItemReceive As New scm_DepartmentItemReceive
        oscm_DepartmentItemReceive.TextBoxReceiveAt.Text = "Department 3"
        oscm_DepartmentItemReceive.MdiParent = Me
        oscm_DepartmentItemReceive.Show()
    End Sub

    Private Sub MenuItemSettingSCMDefaultSetting_Click(sender As Object, e As EventArgs) Handles MenuItemSettingSCMDefaultSetting.Click
        ' Opens the SCM default settings form as an MDI child with no presets.
        Dim oDefaultSettingSCM As New DefaultSettingSCM
        oDefaultSettingSCM.MdiParent = Me
        oDefaultSettingSCM.Show()
    End Sub

    Private Sub PrepareToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles PrepareToolStripMenuItem4.Click
        Dim oscm_DepartmentRequisition As New scm_DepartmentRequisition()

        ' Prepare handler for Department 3, matching the Department 1 and Department 2 prepare
        ' handlers apart from the source.
        oscm_DepartmentRequisition.TextBoxRequisitionFrom.Text = "Department 3"
        oscm_DepartmentRequisition.TextBoxRequisitionPreparedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
        oscm_DepartmentRequisition.TextBoxRequisitionPreparedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        oscm_DepartmentRequisition.TextBoxRequisitionPreparedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
        oscm_DepartmentRequisition.MdiParent = Me
        oscm_DepartmentRequisition.Text = "Requisition Prepare"
        oscm_DepartmentRequisition.Show()
    End Sub
    Private Sub ApproveToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ApproveToolStripMenuItem4.Click
        Dim oscm_DepartmentRequisition As New scm_DepartmentRequisition()
        ' Approve handler for Department 3. Like the other approvals, it hides Save and enables
        ' the status combo box.
        oscm_DepartmentRequisition.TextBoxRequisitionFrom.Text = "Department 3"
        oscm_DepartmentRequisition.TextBoxRequisitionApprovedBy.Text = RegisterMicrosoftVisualStudio.UserName & "#" & RegisterMicrosoftVisualStudio.UserFullName
        oscm_DepartmentRequisition.TextBoxRequisitionApprovedByDesignation.Text = RegisterMicrosoftVisualStudio.UserDesignation
        oscm_DepartmentRequisition.TextBoxRequisitionApprovedByDepartment.Text = RegisterMicrosoftVisualStudio.GetSingleData("EmployeeData", "DepartmentName", "select top 1 DepartmentName from EmployeeData  Where EmployeeID='" & Replace(RegisterMicrosoftVisualStudio.UserName, "'", "''") & "' order by JoiningDateTime desc")
        oscm_DepartmentRequisition.MdiParent = Me
        oscm_DepartmentRequisition.Text = "Requisition Approve"
        oscm_DepartmentRequisition.ButtonSave.Visible = False
        oscm_DepartmentRequisition.ComboBoxRequisitionStatus.Enabled = True
        oscm_DepartmentRequisition.Show()
    End Sub

    Private Sub AgencyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgencyToolStripMenuItem.Click
        Dim oForm As New Airline_Agency
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    Private Sub FormsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FormsToolStripMenuItem.Click
        Dim NewForm As New FormForms
        ' FormForms is given the title "Airline Forms" before it is shown.
        NewForm.Text = "Airline Forms"
        NewForm.MdiParent = Me
        NewForm.Show()
    End Sub

    Private Sub ReportsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ReportsToolStripMenuItem1.Click
        ' The airline reports menu opens FilterAirlineManagement rather than AlnoLiaReports, so it
        ' does not use the title rule that the shared reports handler applies.
        Dim oForm As New FilterAirlineManagement
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    Private Sub MenuItemAirline_BankDeposit_Click(sender As Object, e As EventArgs) Handles MenuItemAirline_BankDeposit.Click
        Dim oForm As New Airline_CollectionBankDeposit
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    ''' <summary>
    ''' EBT and MR payment collection share one form, locked to their receipt type like the
    ''' adjustment entries.
    ''' </summary>
    Private Sub MenuItemAirline_EBTPaymentCollection_Click(sender As Object, e As EventArgs) Handles MenuItemAirline_EBTPaymentCollection.Click
        Dim oForm As New Airline_Payment_Collection
        oForm.MdiParent = Me
        ' The receipt text must match what the form's combo box holds. Here "EBT Collection - EC"
        ' is chosen, while the MR handler below chooses "Money Receipt - MR".
        oForm.ComboBoxReceiptSample.Text = "EBT Collection - EC"
        oForm.ComboBoxReceiptSample.Enabled = False
        oForm.Show()
    End Sub

    Private Sub MenuItemAirline_MRPaymentCollection_Click(sender As Object, e As EventArgs) Handles MenuItemAirline_MRPaymentCollection.Click
        Dim oForm As New Airline_Payment_Collection
        oForm.MdiParent = Me
        ' This is the same Airline_Payment_Collection form as the EBT handler above; only the
        ' locked receipt type differs.
        oForm.ComboBoxReceiptSample.Text = "Money Receipt - MR"
        oForm.ComboBoxReceiptSample.Enabled = False
        oForm.Show()
    End Sub

    Private Sub MenuItemAirline_InvoiceCollectionCreateInvoice_Click(sender As Object, e As EventArgs) Handles MenuItemAirline_InvoiceCollectionCreateInvoice.Click
        ' Invoice creation has its own form. Editing an invoice after creation goes through
        ' Airline_CreateInvoiceEdit from a separate menu item.
        Dim oForm As New Airline_CreateInvoice
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    Private Sub MenuItemAirline_MailParcelSendMailParcel_Click(sender As Object, e As EventArgs) Handles MenuItemAirline_MailParcelSendMailParcel.Click
        Dim oForm As New Airline_MailParcel
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    Private Sub MenuItemAirline_MailParcelDueCollection_Click(sender As Object, e As EventArgs) Handles MenuItemAirline_MailParcelDueCollection.Click
        ' Due collection for mail parcels opens its own form, separate from both sending a parcel
        ' and editing one.
        Dim oForm As New Airline_MailParcel_Payment
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    ' The edit forms void or unvoid records when their title names no other mode.
    Private Sub EditBankDepositToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditBankDepositToolStripMenuItem.Click
        ' No title is set, so each of these edit forms keeps the title it gives itself.
        Dim oForm As New Airline_CollectionBankDeposit_Edit
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    Private Sub EditCollectionEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditCollectionEntryToolStripMenuItem.Click
        Dim oForm As New Airline_CollectionEntry_Edit
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    Private Sub EditFundDepositToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditFundDepositToolStripMenuItem.Click
        ' The fund deposit edit form opens as an MDI child with no presets, like the other
        ' collection edit forms.
        Dim oForm As New Airline_CollectionFundDepositEdit
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    Private Sub EditFundTransferToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditFundTransferToolStripMenuItem.Click
        Dim oForm As New Airline_CollectionFundTransfer_Edit
        oForm.MdiParent = Me
        oForm.Show()
    End Sub

    Private Sub EditMailParcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditMailParcelToolStripMenuItem.Click
        ' The mail parcel edit form is opened the same way, with no title or other presets.
        Dim oForm As New Airline_MailParcel_Edit
        oForm.MdiParent = Me
        oForm.Show()
    End Sub
End Class
