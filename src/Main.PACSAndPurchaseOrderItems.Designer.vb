Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents EditBankDepositToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem283 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MainMenuPACS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem284 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem285 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowAndSaveRISImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem286 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArchiveImagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem287 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditFundTransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem289 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemAirline_CollectionFundTransfer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem290 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CleanTemporaryDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem288 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SMSMessagesListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem131 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SMSMessageListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem132 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CashTransferToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem133 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemDoctorReportFee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem134 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemOPD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem135 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem138 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IPDAccommodationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem146 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IPDChargesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem147 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemPatientMessages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem148 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabelPatientMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerPatientMessageNo As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem292 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemPriceQuotation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem266 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemPurchaseOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem293 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem294 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemPurchaseOrderPrepare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem295 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemPurchaseOrderEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem296 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem298 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemAirline_MRAgencyInvoiceEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem299 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemAirline_MRPaymentCollection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem300 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem297 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditInvoiceEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem137 As System.Windows.Forms.ToolStripSeparator

End Class
