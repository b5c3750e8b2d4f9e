Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.ToolStripMenuItem201 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStudentBillPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStudentMarks = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem109 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStudentReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem112 = New System.Windows.Forms.ToolStripSeparator()
        Me.StudentBillingReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem198 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAccountsStudent = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem497 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemInventoryManagement = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemRequisition = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem305 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem306 = New System.Windows.Forms.ToolStripSeparator()
        Me.BranchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem307 = New System.Windows.Forms.ToolStripSeparator()
        Me.DepartmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem456 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem114 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemPriceQuotation = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem266 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemPurchaseOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem294 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemPurchaseOrderPrepare = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem295 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemPurchaseOrderEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem296 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem293 = New System.Windows.Forms.ToolStripSeparator()
        Me.InventoryPhysicalEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem487 = New System.Windows.Forms.ToolStripSeparator()
        Me.DepartmentStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem459 = New System.Windows.Forms.ToolStripSeparator()
        Me.RequisitionToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem460 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrepareToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem461 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem477 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApproveToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem472 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem464 = New System.Windows.Forms.ToolStripSeparator()
        Me.StockInToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem470 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItemReceiveToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem471 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem465 = New System.Windows.Forms.ToolStripSeparator()
        Me.StockOutToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem467 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItemConsumeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem468 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItemReturnToCentralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem469 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem466 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem476 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem458 = New System.Windows.Forms.ToolStripSeparator()
        Me.DepartmentRequisitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem489 = New System.Windows.Forms.ToolStripSeparator()
        Me.ManagementAuthorizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem490 = New System.Windows.Forms.ToolStripSeparator()
        Me.ManagementApprovalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem491 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem488 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemProductSale = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem70 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemDueReceive = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem492 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemSupplierPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem509 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockIn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockInProductReceive = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockInSaleReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockInPrdouctLoan = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockInLoanReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockInProductTransfer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem214 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItemTransferReceiveFromDepartmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem463 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockOutPartyReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem58 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockOutProductLoan = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem59 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockOutLoanReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem60 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockOutProductConsume = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem61 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemStockOutProductTransfer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem271 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItemDistributeToDepartmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem462 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAddItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem98 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemDuplicateInvoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomerInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem493 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemUserWiseNetIncome = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem292 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemInventoryReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem99 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemInventoryStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemInventoryStatusStock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem303 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemInventoryStatusItemReceive = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem304 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProfitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem302 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAccountsInventory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem498 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemAirlineManagement = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem202 = New System.Windows.Forms.ToolStripSeparator()
        Me.CashManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem207 = New System.Windows.Forms.ToolStripSeparator()
        Me.EBTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem130 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_EBTPaymentCollection = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem199 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem128 = New System.Windows.Forms.ToolStripSeparator()
        Me.MailParcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem267 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MailParcelSendMailParcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem268 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MailParcelCreateCreditInvoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem269 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MailParcelEditCreditInvoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem275 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MailParcelDueCollection = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem270 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomerPaymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem376 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdjustmentEntryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem210 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem129 = New System.Windows.Forms.ToolStripSeparator()
        Me.InvoiceCollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem211 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_InvoiceCollectionCreateInvoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem212 = New System.Windows.Forms.ToolStripSeparator()
        Me.PaymentCollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem384 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdjustmentEntryToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem385 = New System.Windows.Forms.ToolStripSeparator()
        Me.InvoiceSettlementMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem390 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem208 = New System.Windows.Forms.ToolStripSeparator()
        Me.MRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem298 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MRAgencyInvoiceEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem299 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MRPaymentCollection = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem300 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdjustmentEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem313 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem297 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MRTransactionTicker = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem309 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_CollectionFundTransfer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem290 = New System.Windows.Forms.ToolStripSeparator()
        Me.CollectionDepositToBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem310 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem203 = New System.Windows.Forms.ToolStripSeparator()
        Me.MailCargoManifestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem242 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MailCargoManifestLoading = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem243 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MailCargoManifestDestinationReceive = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem244 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_MailCargoManifestCustomerReceive = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem245 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem235 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem277 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_CollectionEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem278 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_BankDeposit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem279 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAirline_BankReconciliation = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem280 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem276 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem388 = New System.Windows.Forms.ToolStripSeparator()
        Me.AgencyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem389 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem274 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem387 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAccountsAirlines = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem507 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemOfficeManagement = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem76 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemEmployeeJobAssign = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem124 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemEmployeeEditJob = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem77 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemEmployeeLeaves = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem542 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApplicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem540 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApprovalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem541 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.EmployeeNoWorkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem575 = New System.Windows.Forms.ToolStripSeparator()
        Me.LossTimeOTHourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem577 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemEmployeeSalary = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem82 = New System.Windows.Forms.ToolStripSeparator()
        Me.LoanManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem424 = New System.Windows.Forms.ToolStripSeparator()
        Me.GiveLoanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem425 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReturnLoanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem426 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem423 = New System.Windows.Forms.ToolStripSeparator()
        Me.PensionsManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem428 = New System.Windows.Forms.ToolStripSeparator()
        Me.PesionCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem429 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem427 = New System.Windows.Forms.ToolStripSeparator()
        Me.EmployeeItemManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem431 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItemDistributionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem432 = New System.Windows.Forms.ToolStripSeparator()
        Me.ItemReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem433 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem430 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReqruitmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem558 = New System.Windows.Forms.ToolStripSeparator()
        Me.RequirementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem559 = New System.Windows.Forms.ToolStripSeparator()
        Me.RecruitmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem560 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem557 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemSMSEmailCommunication = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemHRMReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuImportAttendanceRecords = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem123 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportProductionAmountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem576 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem136 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAccountsHRM = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem508 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemAdministration = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemEditUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem119 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemUsersEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem120 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemPatientManagementAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem100 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemEditAppointment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem103 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditIPDAllocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem434 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemPMSTestReportDelivery = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator()
        Me.TrackingMonitoringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem62 = New System.Windows.Forms.ToolStripSeparator()
        Me.LabSampleCollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem71 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemUserDiscountLimit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemUserDiscountLimitLine = New System.Windows.Forms.ToolStripSeparator()
        Me.UserReportFooterAccessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem150 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemDeleteCareofRFPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem184 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemSendRegistrationSMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem354 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditEveninToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem588 = New System.Windows.Forms.ToolStripSeparator()
        Me.HospitalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem301 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountsToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem515 = New System.Windows.Forms.ToolStripSeparator()
        Me.RevenueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem516 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem517 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem85 = New System.Windows.Forms.ToolStripSeparator()
        Me.LiabilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem568 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem514 = New System.Windows.Forms.ToolStripSeparator()
        Me.PMSTemporarySuspendTrackMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PMSTemporarySuspendTrackLineItem = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemPatientManagementAdminLine = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemStudentManagementAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem182 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemEditStudentBillPayment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem197 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountsToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem519 = New System.Windows.Forms.ToolStripSeparator()
        Me.RevenuesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem520 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem521 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssetsToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem567 = New System.Windows.Forms.ToolStripSeparator()
        Me.LiabilitiesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem569 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem518 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemStudentManagementAdminLine = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemInventoryManagementAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem86 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemInventoryAdminEditSale = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem87 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditUserRequisitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem308 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditDepartmentRequisitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem457 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountsToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem523 = New System.Windows.Forms.ToolStripSeparator()
        Me.RevenuesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem524 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem525 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssetsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem562 = New System.Windows.Forms.ToolStripSeparator()
        Me.LiabilitiesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem570 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem522 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemInventoryManagementAdminLine = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemOfficeManagementAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem84 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemEditAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem97 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountsToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem527 = New System.Windows.Forms.ToolStripSeparator()
        Me.RevenuesToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem528 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem529 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssetsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem563 = New System.Windows.Forms.ToolStripSeparator()
        Me.LiabilitiesToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem571 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem526 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemOfficeManagementAdminLine = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemAccountsManagementAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemAccountsManagementAdminLine = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemHotelManagementAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem169 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeletePropertyRentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem189 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditReservationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem170 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditRestaurantFoodSaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem181 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountsToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem531 = New System.Windows.Forms.ToolStripSeparator()
        Me.RevenuesToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem532 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem533 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssetsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem564 = New System.Windows.Forms.ToolStripSeparator()
        Me.LiabilitiesToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem572 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem530 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemHotelManagementAdminLine = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemAirlineManagementAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem209 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditPaymentCollectionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem380 = New System.Windows.Forms.ToolStripSeparator()
        Me.EBTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem381 = New System.Windows.Forms.ToolStripSeparator()
        Me.MRToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem382 = New System.Windows.Forms.ToolStripSeparator()
        Me.MPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem383 = New System.Windows.Forms.ToolStripSeparator()
        Me.ICToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem386 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem379 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditMailParcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem216 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditFundTransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem289 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditFundDepositToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem311 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditCollectionEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem282 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditBankDepositToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem283 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditInvoiceEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem137 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditInvoiceAtCreateInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem400 = New System.Windows.Forms.ToolStripSeparator()
        Me.SendSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem391 = New System.Windows.Forms.ToolStripSeparator()
        Me.VoidInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem500 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountsToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem535 = New System.Windows.Forms.ToolStripSeparator()
        Me.RevenuesToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem536 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem537 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssetsToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem565 = New System.Windows.Forms.ToolStripSeparator()
        Me.LiabilitiesToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem573 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem534 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemAirlineManagementAdminLine = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemSCMAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem343 = New System.Windows.Forms.ToolStripSeparator()
        Me.CuttingDistributionEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem344 = New System.Windows.Forms.ToolStripSeparator()
        Me.PlanApproveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem402 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountsToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem511 = New System.Windows.Forms.ToolStripSeparator()
        Me.RevenuesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem512 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem513 = New System.Windows.Forms.ToolStripSeparator()
        Me.AssetsToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem566 = New System.Windows.Forms.ToolStripSeparator()
        Me.LiabilitiesToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem574 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem510 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemSCMAdminLine = New System.Windows.Forms.ToolStripSeparator()
        Me.CleanTemporaryDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem288 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemManagementDashboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem318 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemHotelManagement = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem162 = New System.Windows.Forms.ToolStripSeparator()
        Me.PropertyReservationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem186 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReservationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem163 = New System.Windows.Forms.ToolStripSeparator()
        Me.RestaurantFoodSaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem175 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemHotelReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem168 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAccountsHotel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem538 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem65 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem66 = New System.Windows.Forms.ToolStripSeparator()
        Me.POSPrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem67 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegularPrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem68 = New System.Windows.Forms.ToolStripSeparator()
        Me.BarCodePrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TagPrinterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem69 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemOthers = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem101 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChangePasswordToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem102 = New System.Windows.Forms.ToolStripSeparator()
        Me.MembershipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MembersPaymentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripSeparator()
        Me.CompanyFundInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem106 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportsToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem185 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateSoftwareToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripSeparator()
        Me.ForTechnicalSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateSoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem88 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemLock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemBackup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem121 = New System.Windows.Forms.ToolStripSeparator()
        Me.BanglaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem122 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem126 = New System.Windows.Forms.ToolStripSeparator()
        Me.InstallReportViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelPatientMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBoxPatientManagement = New System.Windows.Forms.PictureBox()
        Me.PictureBoxInventoryManagement = New System.Windows.Forms.PictureBox()
        Me.LabelSystemWorning = New System.Windows.Forms.Label()
        Me.PictureBoxOfficeManagement = New System.Windows.Forms.PictureBox()
        Me.PictureBoxStudentManagement = New System.Windows.Forms.PictureBox()
        Me.PictureBoxHotelManagement = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCompanyLogo = New System.Windows.Forms.PictureBox()
        Me.LabelCompany = New System.Windows.Forms.Label()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.PictureBoxAirLineManagement = New System.Windows.Forms.PictureBox()
        Me.TimerUserScheduleCheck = New System.Windows.Forms.Timer(Me.components)
        Me.LabelUserSchedule = New System.Windows.Forms.Label()
        Me.TimerPatientMessageNo = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBoxSCM = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAccountsManagement = New System.Windows.Forms.PictureBox()
        Me.TimerUserCheck = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBoxPatientManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxInventoryManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOfficeManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStudentManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxHotelManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAirLineManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSCM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAccountsManagement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetupToolStripMenuItem, Me.ToolStripMenuItemAccountsManagement, Me.ToolStripMenuItemSCM, Me.ToolStripMenuItemPatientManagement, Me.ToolStripMenuItemStudentManagement, Me.ToolStripMenuItemInventoryManagement, Me.ToolStripMenuItemAirlineManagement, Me.ToolStripMenuItemOfficeManagement, Me.ToolStripMenuItemAdministration, Me.ToolStripMenuItemHotelManagement, Me.ToolStripMenuItemSetting, Me.ToolStripMenuItemOthers, Me.UpdateSoftwareToolStripMenuItem1, Me.ToolStripMenuItemHelp, Me.ToolStripMenuItemLock, Me.ToolStripMenuItemBackup, Me.ToolStripMenuItemLanguage, Me.InstallReportViewerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1097, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16, Me.ToolStripMenuItemCompanySetup, Me.ToolStripMenuItemCompanySetupLine, Me.ToolStripMenuItemPatientManagementSetup, Me.ToolStripMenuItemPatientManagementSetupLine, Me.ToolStripMenuItemStudentManagementSetup, Me.ToolStripMenuItemStudentManagementSetupLine, Me.ToolStripMenuItemInventoryManagementSetup, Me.ToolStripMenuItemInventoryManagementLine, Me.ToolStripMenuItemOfficeManagementSetup, Me.ToolStripMenuItemOfficeManagementSetupLine, Me.ToolStripMenuItemAccountsManagementSetup, Me.ToolStripMenuItemAccountsManagementSetupLine, Me.ToolStripMenuItemHotelManagementSetup, Me.ToolStripMenuItemHotelManagementSetupLine, Me.ToolStripMenuItemAirlineManagementSetup, Me.ToolStripMenuItemAirlineManagementSetupLine, Me.ToolStripMenuItemSCMSetup, Me.ToolStripMenuItemSCMSetupLine, Me.ReportsToolStripMenuItem, Me.ToolStripMenuItem435, Me.RecordsToolStripMenuItem, Me.ToolStripMenuItem436})
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SetupToolStripMenuItem.Text = "Se&ttings"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemCompanySetup
        '
        Me.ToolStripMenuItemCompanySetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem79, Me.MenuItemSettingCompany, Me.ToolStripMenuItem80, Me.MenuItemSettingDepartments, Me.ToolStripMenuItem22, Me.MenuItemSettingBranches, Me.ToolStripMenuItem81, Me.MenuItemSettingBankAccounts, Me.ToolStripMenuItem78, Me.BranchBankAccountToolStripMenuItem, Me.ToolStripMenuItem281, Me.MenuItemSettingCharges, Me.ToolStripMenuItem45, Me.MenuItemSettingMembers, Me.ToolStripMenuItem12, Me.MenuItemSettingCustomer, Me.ToolStripMenuItem19, Me.MenuItemSettingParty, Me.ToolStripMenuItem125, Me.AutoTextToolStripMenuItem, Me.ToolStripMenuItem13, Me.OwnersToolStripMenuItem, Me.ToolStripMenuItem291})
        Me.ToolStripMenuItemCompanySetup.Name = "ToolStripMenuItemCompanySetup"
        Me.ToolStripMenuItemCompanySetup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemCompanySetup.Text = "&Company"
        '
        'ToolStripMenuItem79
        '
        Me.ToolStripMenuItem79.Name = "ToolStripMenuItem79"
        Me.ToolStripMenuItem79.Size = New System.Drawing.Size(189, 6)
        '
        'MenuItemSettingCompany
        '
        Me.MenuItemSettingCompany.Name = "MenuItemSettingCompany"
        Me.MenuItemSettingCompany.Size = New System.Drawing.Size(192, 22)
        Me.MenuItemSettingCompany.Text = "Company Information"
        '
        'ToolStripMenuItem80
        '
        Me.ToolStripMenuItem80.Name = "ToolStripMenuItem80"
        Me.ToolStripMenuItem80.Size = New System.Drawing.Size(189, 6)
        '
        'MenuItemSettingDepartments
        '
        Me.MenuItemSettingDepartments.Name = "MenuItemSettingDepartments"
        Me.MenuItemSettingDepartments.Size = New System.Drawing.Size(192, 22)
        Me.MenuItemSettingDepartments.Text = "Departments"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(189, 6)
        '
        'MenuItemSettingBranches
        '
        Me.MenuItemSettingBranches.Name = "MenuItemSettingBranches"
        Me.MenuItemSettingBranches.Size = New System.Drawing.Size(192, 22)
        Me.MenuItemSettingBranches.Text = "Branches"
        '
        'ToolStripMenuItem81
        '
        Me.ToolStripMenuItem81.Name = "ToolStripMenuItem81"
        Me.ToolStripMenuItem81.Size = New System.Drawing.Size(189, 6)
        '
        'MenuItemSettingBankAccounts
        '
        Me.MenuItemSettingBankAccounts.Name = "MenuItemSettingBankAccounts"
        Me.MenuItemSettingBankAccounts.Size = New System.Drawing.Size(192, 22)
        Me.MenuItemSettingBankAccounts.Text = "Bank/Agent Accounts"
        '
        'ToolStripMenuItem78
        '
        Me.ToolStripMenuItem78.Name = "ToolStripMenuItem78"
        Me.ToolStripMenuItem78.Size = New System.Drawing.Size(189, 6)
        '
        'BranchBankAccountToolStripMenuItem
        '
        Me.BranchBankAccountToolStripMenuItem.Name = "BranchBankAccountToolStripMenuItem"
        Me.BranchBankAccountToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.BranchBankAccountToolStripMenuItem.Text = "Branch Bank Account"
        '
        'ToolStripMenuItem281
        '
        Me.ToolStripMenuItem281.Name = "ToolStripMenuItem281"
        Me.ToolStripMenuItem281.Size = New System.Drawing.Size(189, 6)
        '
        'MenuItemSettingCharges
        '
        Me.MenuItemSettingCharges.Name = "MenuItemSettingCharges"
        Me.MenuItemSettingCharges.Size = New System.Drawing.Size(192, 22)
        Me.MenuItemSettingCharges.Text = "Charges"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(189, 6)
        '
        'MenuItemSettingMembers
        '
        Me.MenuItemSettingMembers.Name = "MenuItemSettingMembers"
        Me.MenuItemSettingMembers.Size = New System.Drawing.Size(192, 22)
        Me.MenuItemSettingMembers.Text = "Members"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(189, 6)
        '
        'MenuItemSettingCustomer
        '
        Me.MenuItemSettingCustomer.Name = "MenuItemSettingCustomer"
        Me.MenuItemSettingCustomer.Size = New System.Drawing.Size(192, 22)
        Me.MenuItemSettingCustomer.Text = "Customer"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(189, 6)
        '
        'MenuItemSettingParty
        '
        Me.MenuItemSettingParty.Name = "MenuItemSettingParty"
        Me.MenuItemSettingParty.Size = New System.Drawing.Size(192, 22)
        Me.MenuItemSettingParty.Text = "Supplier/Party"
        '
        'ToolStripMenuItem125
        '
        Me.ToolStripMenuItem125.Name = "ToolStripMenuItem125"
        Me.ToolStripMenuItem125.Size = New System.Drawing.Size(189, 6)
        '
        'AutoTextToolStripMenuItem
        '
        Me.AutoTextToolStripMenuItem.Name = "AutoTextToolStripMenuItem"
        Me.AutoTextToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.AutoTextToolStripMenuItem.Text = "Auto Text"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(189, 6)
        '
        'OwnersToolStripMenuItem
        '
        Me.OwnersToolStripMenuItem.Name = "OwnersToolStripMenuItem"
        Me.OwnersToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.OwnersToolStripMenuItem.Text = "Owners"
        '
        'ToolStripMenuItem291
        '
        Me.ToolStripMenuItem291.Name = "ToolStripMenuItem291"
        Me.ToolStripMenuItem291.Size = New System.Drawing.Size(189, 6)
        '
        'ToolStripMenuItemCompanySetupLine
        '
        Me.ToolStripMenuItemCompanySetupLine.Name = "ToolStripMenuItemCompanySetupLine"
        Me.ToolStripMenuItemCompanySetupLine.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemPatientManagementSetup
        '
        Me.ToolStripMenuItemPatientManagementSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem89, Me.MenuItemSettingStaffOrProfessionals, Me.ToolStripMenuItem90, Me.MenuItemSettingPMSService, Me.ToolStripMenuItem94, Me.MenuItemSettingPMSDepartments, Me.ToolStripMenuItem72, Me.MedicineToolStripMenuItem, Me.ToolStripMenuItem196, Me.MenuItemSettingPMSTest, Me.ToolStripMenuItem93, Me.AntibioticAndBacteriaToolStripMenuItem, Me.ToolStripMenuItem191, Me.MenuItemSettingPMSTestReport, Me.ToolStripMenuItem92, Me.MenuItemSettingAccommodation, Me.ToolStripMenuItem8, Me.MenuItemSettingB2BSetup, Me.ToolStripMenuItem117, Me.MenuItemSettingReports, Me.ToolStripMenuItem43, Me.MenuItemSettingPMSForms, Me.ToolStripMenuItem21, Me.MenuItemSettingHealthCardFacility, Me.ToolStripMenuItem5, Me.LISAssayListToolStripMenuItem, Me.ToolStripMenuItem83, Me.DoctorConsultancyFeesToolStripMenuItem, Me.ToolStripMenuItem164, Me.SMSMessageListToolStripMenuItem, Me.ToolStripMenuItem115, Me.AmbulanceToolStripMenuItem, Me.ToolStripMenuItem132, Me.ExpenseHeadToolStripMenuItem1, Me.ToolStripMenuItem501, Me.BudgetHeadToolStripMenuItem, Me.ToolStripMenuItem548, Me.MenuItemSettingPMSDefaultSetting, Me.ToolStripMenuItem312})
        Me.ToolStripMenuItemPatientManagementSetup.Name = "ToolStripMenuItemPatientManagementSetup"
        Me.ToolStripMenuItemPatientManagementSetup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemPatientManagementSetup.Text = "Patient Management"
        '
        'ToolStripMenuItem89
        '
        Me.ToolStripMenuItem89.Name = "ToolStripMenuItem89"
        Me.ToolStripMenuItem89.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingStaffOrProfessionals
        '
        Me.MenuItemSettingStaffOrProfessionals.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem152, Me.MenuItemSettingPMSDoctor, Me.ToolStripMenuItem153, Me.MenuItemSettingPMSCareOf, Me.ToolStripMenuItem154, Me.NursesToolStripMenuItem, Me.ToolStripMenuItem155, Me.TherapistsToolStripMenuItem, Me.ToolStripMenuItem156, Me.AssistantsToolStripMenuItem, Me.ToolStripMenuItem157, Me.PathologistsToolStripMenuItem, Me.ToolStripMenuItem158, Me.PharmacistsToolStripMenuItem1, Me.ToolStripMenuItem159, Me.ToolStripMenuItem41, Me.ToolStripMenuItem145, Me.MarketingToolStripMenuItem, Me.ToolStripMenuItem200})
        Me.MenuItemSettingStaffOrProfessionals.Name = "MenuItemSettingStaffOrProfessionals"
        Me.MenuItemSettingStaffOrProfessionals.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingStaffOrProfessionals.Text = "Staff/Professionals"
        '
        'ToolStripMenuItem152
        '
        Me.ToolStripMenuItem152.Name = "ToolStripMenuItem152"
        Me.ToolStripMenuItem152.Size = New System.Drawing.Size(136, 6)
        '
        'MenuItemSettingPMSDoctor
        '
        Me.MenuItemSettingPMSDoctor.Name = "MenuItemSettingPMSDoctor"
        Me.MenuItemSettingPMSDoctor.Size = New System.Drawing.Size(139, 22)
        Me.MenuItemSettingPMSDoctor.Text = "Doctors"
        '
        'ToolStripMenuItem153
        '
        Me.ToolStripMenuItem153.Name = "ToolStripMenuItem153"
        Me.ToolStripMenuItem153.Size = New System.Drawing.Size(136, 6)
        '
        'MenuItemSettingPMSCareOf
        '
        Me.MenuItemSettingPMSCareOf.Name = "MenuItemSettingPMSCareOf"
        Me.MenuItemSettingPMSCareOf.Size = New System.Drawing.Size(139, 22)
        Me.MenuItemSettingPMSCareOf.Text = "Care Of"
        '
        'ToolStripMenuItem154
        '
        Me.ToolStripMenuItem154.Name = "ToolStripMenuItem154"
        Me.ToolStripMenuItem154.Size = New System.Drawing.Size(136, 6)
        '
        'NursesToolStripMenuItem
        '
        Me.NursesToolStripMenuItem.Name = "NursesToolStripMenuItem"
        Me.NursesToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.NursesToolStripMenuItem.Text = "Nurses"
        '
        'ToolStripMenuItem155
        '
        Me.ToolStripMenuItem155.Name = "ToolStripMenuItem155"
        Me.ToolStripMenuItem155.Size = New System.Drawing.Size(136, 6)
        '
        'TherapistsToolStripMenuItem
        '
        Me.TherapistsToolStripMenuItem.Name = "TherapistsToolStripMenuItem"
        Me.TherapistsToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.TherapistsToolStripMenuItem.Text = "Therapists"
        '
        'ToolStripMenuItem156
        '
        Me.ToolStripMenuItem156.Name = "ToolStripMenuItem156"
        Me.ToolStripMenuItem156.Size = New System.Drawing.Size(136, 6)
        '
        'AssistantsToolStripMenuItem
        '
        Me.AssistantsToolStripMenuItem.Name = "AssistantsToolStripMenuItem"
        Me.AssistantsToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.AssistantsToolStripMenuItem.Text = "Assistants"
        '
        'ToolStripMenuItem157
        '
        Me.ToolStripMenuItem157.Name = "ToolStripMenuItem157"
        Me.ToolStripMenuItem157.Size = New System.Drawing.Size(136, 6)
        '
        'PathologistsToolStripMenuItem
        '
        Me.PathologistsToolStripMenuItem.Name = "PathologistsToolStripMenuItem"
        Me.PathologistsToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PathologistsToolStripMenuItem.Text = "Pathologists"
        '
        'ToolStripMenuItem158
        '
        Me.ToolStripMenuItem158.Name = "ToolStripMenuItem158"
        Me.ToolStripMenuItem158.Size = New System.Drawing.Size(136, 6)
        '
        'PharmacistsToolStripMenuItem1
        '
        Me.PharmacistsToolStripMenuItem1.Name = "PharmacistsToolStripMenuItem1"
        Me.PharmacistsToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.PharmacistsToolStripMenuItem1.Text = "Pharmacists"
        '
        'ToolStripMenuItem159
        '
        Me.ToolStripMenuItem159.Name = "ToolStripMenuItem159"
        Me.ToolStripMenuItem159.Size = New System.Drawing.Size(136, 6)
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(139, 22)
        Me.ToolStripMenuItem41.Text = "Anaesthetist"
        '
        'ToolStripMenuItem145
        '
        Me.ToolStripMenuItem145.Name = "ToolStripMenuItem145"
        Me.ToolStripMenuItem145.Size = New System.Drawing.Size(136, 6)
        '
        'MarketingToolStripMenuItem
        '
        Me.MarketingToolStripMenuItem.Name = "MarketingToolStripMenuItem"
        Me.MarketingToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.MarketingToolStripMenuItem.Text = "Marketing"
        '
        'ToolStripMenuItem200
        '
        Me.ToolStripMenuItem200.Name = "ToolStripMenuItem200"
        Me.ToolStripMenuItem200.Size = New System.Drawing.Size(136, 6)
        '
        'ToolStripMenuItem90
        '
        Me.ToolStripMenuItem90.Name = "ToolStripMenuItem90"
        Me.ToolStripMenuItem90.Size = New System.Drawing.Size(224, 6)
        '
        'MenuItemSettingPMSService
        '
        Me.MenuItemSettingPMSService.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem105, Me.ServicesToolStripMenuItem, Me.ToolStripMenuItem107, Me.PackageToolStripMenuItem, Me.ToolStripMenuItem111, Me.ServicePreparationToolStripMenuItem, Me.ToolStripMenuItem151, Me.SupportingItemsToolStripMenuItem, Me.ToolStripMenuItem160})
        Me.MenuItemSettingPMSService.Name = "MenuItemSettingPMSService"
        Me.MenuItemSettingPMSService.Size = New System.Drawing.Size(227, 22)
        Me.MenuItemSettingPMSService.Text = "Service/Package"
        '
        'ToolStripMenuItem105
        '
        Me.ToolStripMenuItem105.Name = "ToolStripMenuItem105"
        Me.ToolStripMenuItem105.Size = New System.Drawing.Size(172, 6)
        '
        'ServicesToolStripMenuItem
        '
        Me.ServicesToolStripMenuItem.Name = "ServicesToolStripMenuItem"
        Me.ServicesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ServicesToolStripMenuItem.Text = "Services"
        '
        'ToolStripMenuItem107
        '
        Me.ToolStripMenuItem107.Name = "ToolStripMenuItem107"
        Me.ToolStripMenuItem107.Size = New System.Drawing.Size(172, 6)
        '
        'PackageToolStripMenuItem
        '
        Me.PackageToolStripMenuItem.Name = "PackageToolStripMenuItem"
        Me.PackageToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.PackageToolStripMenuItem.Text = "Package"
        '
        'ToolStripMenuItem111
        '
        Me.ToolStripMenuItem111.Name = "ToolStripMenuItem111"
        Me.ToolStripMenuItem111.Size = New System.Drawing.Size(172, 6)
        '
        'ServicePreparationToolStripMenuItem
        '
        Me.ServicePreparationToolStripMenuItem.Name = "ServicePreparationToolStripMenuItem"
        Me.ServicePreparationToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.ServicePreparationToolStripMenuItem.Text = "Service Preparation"
        '
        'ToolStripMenuItem151
        '
        Me.ToolStripMenuItem151.Name = "ToolStripMenuItem151"
        Me.ToolStripMenuItem151.Size = New System.Drawing.Size(172, 6)
        '
        'SupportingItemsToolStripMenuItem
        '
        Me.SupportingItemsToolStripMenuItem.Name = "SupportingItemsToolStripMenuItem"
        Me.SupportingItemsToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
    End Sub
End Class
