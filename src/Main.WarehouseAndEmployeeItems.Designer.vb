Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem429 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EmployeeItemManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem430 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem431 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemDistributionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem432 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemReturnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem433 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditIPDAllocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem434 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem435 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem436 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemReceiveToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem437 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemReceiveToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem438 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RequisitionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem440 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrepareToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem441 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApproveToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem442 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem439 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RequisitionToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem444 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrepareToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem445 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApproveToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem446 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem443 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemReturnToPartyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem447 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemReturnToPartyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem448 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemReturnToPartyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem449 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemConsumeWastageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem450 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemConsumeWarehouseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem451 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemConsumeWastageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem452 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemReturnToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem453 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemReturnToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem454 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemReturnToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem455 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DepartmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem456 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditDepartmentRequisitionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
