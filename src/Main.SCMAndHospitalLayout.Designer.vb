Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'ToolStripMenuItem445
        '
        ToolStripMenuItem445.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem5
        '
        ApproveToolStripMenuItem5.Name = "ApproveToolStripMenuItem5"
        ApproveToolStripMenuItem5.Size = New System.Drawing.Size(119, 22)
        ApproveToolStripMenuItem5.Text = "Approve"
        '
        'ToolStripMenuItem446
        '
        ToolStripMenuItem446.Name = "ToolStripMenuItem446"
        ToolStripMenuItem446.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem443
        '
        ToolStripMenuItem443.Name = "ToolStripMenuItem443"
        ToolStripMenuItem443.Size = New System.Drawing.Size(199, 6)
        '
        'ItemReceiveToolStripMenuItem4
        '
        ItemReceiveToolStripMenuItem4.Name = "ItemReceiveToolStripMenuItem4"
        ItemReceiveToolStripMenuItem4.Size = New System.Drawing.Size(202, 22)
        ItemReceiveToolStripMenuItem4.Text = "Item Receive"
        '
        'ToolStripMenuItem369
        '
        ToolStripMenuItem369.Name = "ToolStripMenuItem369"
        ToolStripMenuItem369.Size = New System.Drawing.Size(199, 6)
        '
        'ItemDistributeToolStripMenuItem2
        '
        ItemDistributeToolStripMenuItem2.Name = "ItemDistributeToolStripMenuItem2"
        ItemDistributeToolStripMenuItem2.Size = New System.Drawing.Size(202, 22)
        ItemDistributeToolStripMenuItem2.Text = "Item Distribute"
        '
        'ToolStripMenuItem370
        '
        ToolStripMenuItem370.Name = "ToolStripMenuItem370"
        ToolStripMenuItem370.Size = New System.Drawing.Size(199, 6)
        '
        'ItemReturnToPartyToolStripMenuItem2
        '
        ItemReturnToPartyToolStripMenuItem2.Name = "ItemReturnToPartyToolStripMenuItem2"
        ItemReturnToPartyToolStripMenuItem2.Size = New System.Drawing.Size(202, 22)
        ItemReturnToPartyToolStripMenuItem2.Text = "Item Return To Party"
        '
        'ToolStripMenuItem449
        '
        ToolStripMenuItem449.Name = "ToolStripMenuItem449"
        ToolStripMenuItem449.Size = New System.Drawing.Size(199, 6)
        '
        'ItemConsumeWastageToolStripMenuItem1
        '
        ItemConsumeWastageToolStripMenuItem1.Name = "ItemConsumeWastageToolStripMenuItem1"
        ItemConsumeWastageToolStripMenuItem1.Size = New System.Drawing.Size(202, 22)
        ItemConsumeWastageToolStripMenuItem1.Text = "Item Consume/Wastage"
        '
        'ToolStripMenuItem452
        '
        ToolStripMenuItem452.Name = "ToolStripMenuItem452"
        ToolStripMenuItem452.Size = New System.Drawing.Size(199, 6)
        '
        'ToolStripMenuItem359
        '
        ToolStripMenuItem359.Name = "ToolStripMenuItem359"
        ToolStripMenuItem359.Size = New System.Drawing.Size(139, 6)
        '
        'ToolStripMenuItem320
        '
        ToolStripMenuItem320.Name = "ToolStripMenuItem320"
        ToolStripMenuItem320.Size = New System.Drawing.Size(204, 6)
        '
        'ProductionToolStripMenuItem
        '
        ProductionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem324, MenuItemSCMDepartment1, ToolStripMenuItem325, MenuItemSCMDepartment2, ToolStripMenuItem326, MenuItemSCMDepartment3, ToolStripMenuItem327})
        ProductionToolStripMenuItem.Name = "ProductionToolStripMenuItem"
        ProductionToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        ProductionToolStripMenuItem.Text = "Production/Operation"
        '
        'ToolStripMenuItem324
        '
        ToolStripMenuItem324.Name = "ToolStripMenuItem324"
        ToolStripMenuItem324.Size = New System.Drawing.Size(143, 6)
        '
        'MenuItemSCMDepartment1
        '
        MenuItemSCMDepartment1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem328, RequisitionToolStripMenuItem, ToolStripMenuItem351, ItemReceiveToolStripMenuItem, ToolStripMenuItem350, ItemReturnToolStripMenuItem1, ToolStripMenuItem453, DistributionToolStripMenuItem, ToolStripMenuItem330, StockInToolStripMenuItem, ToolStripMenuItem329, StockOutToolStripMenuItem, ToolStripMenuItem331, QualityControlQCToolStripMenuItem1, ToolStripMenuItem422})
        MenuItemSCMDepartment1.Name = "MenuItemSCMDepartment1"
        MenuItemSCMDepartment1.Size = New System.Drawing.Size(146, 22)
        MenuItemSCMDepartment1.Text = "Department 1"
        '
        'ToolStripMenuItem328
        '
        ToolStripMenuItem328.Name = "ToolStripMenuItem328"
        ToolStripMenuItem328.Size = New System.Drawing.Size(210, 6)
        '
        'RequisitionToolStripMenuItem
        '
        RequisitionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem409, PrepareToolStripMenuItem2, ToolStripMenuItem410, ApproveToolStripMenuItem2, ToolStripMenuItem411})
        RequisitionToolStripMenuItem.Name = "RequisitionToolStripMenuItem"
        RequisitionToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        RequisitionToolStripMenuItem.Text = "Requisition"
        '
        'ToolStripMenuItem409
        '
        ToolStripMenuItem409.Name = "ToolStripMenuItem409"
        ToolStripMenuItem409.Size = New System.Drawing.Size(116, 6)
        '
        'PrepareToolStripMenuItem2
        '
        PrepareToolStripMenuItem2.Name = "PrepareToolStripMenuItem2"
        PrepareToolStripMenuItem2.Size = New System.Drawing.Size(119, 22)
        PrepareToolStripMenuItem2.Text = "Prepare"
        '
        'ToolStripMenuItem410
        '
        ToolStripMenuItem410.Name = "ToolStripMenuItem410"
        ToolStripMenuItem410.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem2
        '
        ApproveToolStripMenuItem2.Name = "ApproveToolStripMenuItem2"
        ApproveToolStripMenuItem2.Size = New System.Drawing.Size(119, 22)
        ApproveToolStripMenuItem2.Text = "Approve"
        '
        'ToolStripMenuItem411
        '
        ToolStripMenuItem411.Name = "ToolStripMenuItem411"
        ToolStripMenuItem411.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem351
        '
        ToolStripMenuItem351.Name = "ToolStripMenuItem351"
        ToolStripMenuItem351.Size = New System.Drawing.Size(210, 6)
        '
        'ItemReceiveToolStripMenuItem
        '
        ItemReceiveToolStripMenuItem.Name = "ItemReceiveToolStripMenuItem"
        ItemReceiveToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        ItemReceiveToolStripMenuItem.Text = "Item Receive"
        '
        'ToolStripMenuItem350
        '
        ToolStripMenuItem350.Name = "ToolStripMenuItem350"
        ToolStripMenuItem350.Size = New System.Drawing.Size(210, 6)
        '
        'ItemReturnToolStripMenuItem1
        '
        ItemReturnToolStripMenuItem1.Name = "ItemReturnToolStripMenuItem1"
        ItemReturnToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        ItemReturnToolStripMenuItem1.Text = "Item Return To Warehouse"
        '
        'ToolStripMenuItem453
        '
        ToolStripMenuItem453.Name = "ToolStripMenuItem453"
        ToolStripMenuItem453.Size = New System.Drawing.Size(210, 6)
        '
        'DistributionToolStripMenuItem
        '
        DistributionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem345, WorksheetToolStripMenuItem, ToolStripMenuItem397, EmployeeCuttingEntryToolStripMenuItem1, ToolStripMenuItem346, QCToolStripMenuItem, ToolStripMenuItem348})
        DistributionToolStripMenuItem.Name = "DistributionToolStripMenuItem"
        DistributionToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        DistributionToolStripMenuItem.Text = "Distribution"
        '
        'ToolStripMenuItem345
        '
        ToolStripMenuItem345.Name = "ToolStripMenuItem345"
        ToolStripMenuItem345.Size = New System.Drawing.Size(161, 6)
        '
        'WorksheetToolStripMenuItem
        '
        WorksheetToolStripMenuItem.Name = "WorksheetToolStripMenuItem"
        WorksheetToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        WorksheetToolStripMenuItem.Text = "Worksheet"
        '
        'ToolStripMenuItem397
        '
        ToolStripMenuItem397.Name = "ToolStripMenuItem397"
        ToolStripMenuItem397.Size = New System.Drawing.Size(161, 6)
        '
        'EmployeeCuttingEntryToolStripMenuItem1
        '
        EmployeeCuttingEntryToolStripMenuItem1.Name = "EmployeeCuttingEntryToolStripMenuItem1"
        EmployeeCuttingEntryToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        EmployeeCuttingEntryToolStripMenuItem1.Text = "Production"
        '
        'ToolStripMenuItem346
        '
        ToolStripMenuItem346.Name = "ToolStripMenuItem346"
        ToolStripMenuItem346.Size = New System.Drawing.Size(161, 6)
        '
        'QCToolStripMenuItem
        '
        QCToolStripMenuItem.Name = "QCToolStripMenuItem"
        QCToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        QCToolStripMenuItem.Text = "Item/Accessories"
        '
        'ToolStripMenuItem348
        '
        ToolStripMenuItem348.Name = "ToolStripMenuItem348"
        ToolStripMenuItem348.Size = New System.Drawing.Size(161, 6)
        '
        'ToolStripMenuItem330
        '
        ToolStripMenuItem330.Name = "ToolStripMenuItem330"
        ToolStripMenuItem330.Size = New System.Drawing.Size(210, 6)
        '
        'StockInToolStripMenuItem
        '
        StockInToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem342, StyleCuttingRecevieToolStripMenuItem, ToolStripMenuItem347, ToolStripMenuItem349})
        StockInToolStripMenuItem.Name = "StockInToolStripMenuItem"
        StockInToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        StockInToolStripMenuItem.Text = "Stock In"
        '
        'ToolStripMenuItem342
        '
        ToolStripMenuItem342.Name = "ToolStripMenuItem342"
        ToolStripMenuItem342.Size = New System.Drawing.Size(207, 6)
        '
        'StyleCuttingRecevieToolStripMenuItem
        '
        StyleCuttingRecevieToolStripMenuItem.Name = "StyleCuttingRecevieToolStripMenuItem"
        StyleCuttingRecevieToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        StyleCuttingRecevieToolStripMenuItem.Text = "Receive From Distribution"
        '
        'ToolStripMenuItem347
        '
        ToolStripMenuItem347.Name = "ToolStripMenuItem347"
        ToolStripMenuItem347.Size = New System.Drawing.Size(207, 6)
        '
        'ToolStripMenuItem349
        '
        ToolStripMenuItem349.Name = "ToolStripMenuItem349"
        ToolStripMenuItem349.Size = New System.Drawing.Size(207, 6)
        '
        'ToolStripMenuItem329
        '
        ToolStripMenuItem329.Name = "ToolStripMenuItem329"
        ToolStripMenuItem329.Size = New System.Drawing.Size(210, 6)
        '
        'StockOutToolStripMenuItem
        '
        StockOutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem416, ProductionTransferToQCToolStripMenuItem, ToolStripMenuItem417})
        StockOutToolStripMenuItem.Name = "StockOutToolStripMenuItem"
        StockOutToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        StockOutToolStripMenuItem.Text = "Stock Out"
        '
        'ToolStripMenuItem416
        '
        ToolStripMenuItem416.Name = "ToolStripMenuItem416"
        ToolStripMenuItem416.Size = New System.Drawing.Size(209, 6)
        '
        'ProductionTransferToQCToolStripMenuItem
        '
        ProductionTransferToQCToolStripMenuItem.Name = "ProductionTransferToQCToolStripMenuItem"
        ProductionTransferToQCToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        ProductionTransferToQCToolStripMenuItem.Text = "Production Transfer To QC"
        '
        'ToolStripMenuItem417
        '
        ToolStripMenuItem417.Name = "ToolStripMenuItem417"
        ToolStripMenuItem417.Size = New System.Drawing.Size(209, 6)
        '
        'ToolStripMenuItem331
        '
        ToolStripMenuItem331.Name = "ToolStripMenuItem331"
        ToolStripMenuItem331.Size = New System.Drawing.Size(210, 6)
        '
        'QualityControlQCToolStripMenuItem1
        '
        QualityControlQCToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem418, DistributionToolStripMenuItem2, ToolStripMenuItem419, DefectRecordToolStripMenuItem, ToolStripMenuItem420, ReceiveFromDistributionToolStripMenuItem, ToolStripMenuItem421, TransferToStoreToolStripMenuItem, ToolStripMenuItem495})
        QualityControlQCToolStripMenuItem1.Name = "QualityControlQCToolStripMenuItem1"
        QualityControlQCToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        QualityControlQCToolStripMenuItem1.Text = "Quality Control (QC)"
        '
        'ToolStripMenuItem418
        '
        ToolStripMenuItem418.Name = "ToolStripMenuItem418"
        ToolStripMenuItem418.Size = New System.Drawing.Size(205, 6)
        '
        'DistributionToolStripMenuItem2
        '
        DistributionToolStripMenuItem2.Name = "DistributionToolStripMenuItem2"
        DistributionToolStripMenuItem2.Size = New System.Drawing.Size(208, 22)
        DistributionToolStripMenuItem2.Text = "Distribution"
        '
        'ToolStripMenuItem419
        '
        ToolStripMenuItem419.Name = "ToolStripMenuItem419"
        ToolStripMenuItem419.Size = New System.Drawing.Size(205, 6)
        '
        'DefectRecordToolStripMenuItem
        '
        DefectRecordToolStripMenuItem.Name = "DefectRecordToolStripMenuItem"
        DefectRecordToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        DefectRecordToolStripMenuItem.Text = "Defect Record"
        '
        'ToolStripMenuItem420
        '
        ToolStripMenuItem420.Name = "ToolStripMenuItem420"
        ToolStripMenuItem420.Size = New System.Drawing.Size(205, 6)
        '
        'ReceiveFromDistributionToolStripMenuItem
        '
        ReceiveFromDistributionToolStripMenuItem.Name = "ReceiveFromDistributionToolStripMenuItem"
        ReceiveFromDistributionToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        ReceiveFromDistributionToolStripMenuItem.Text = "Receive from Distribution"
        '
        'ToolStripMenuItem421
        '
        ToolStripMenuItem421.Name = "ToolStripMenuItem421"
        ToolStripMenuItem421.Size = New System.Drawing.Size(205, 6)
        '
        'TransferToStoreToolStripMenuItem
        '
        TransferToStoreToolStripMenuItem.Name = "TransferToStoreToolStripMenuItem"
        TransferToStoreToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        TransferToStoreToolStripMenuItem.Text = "Transfer To Store"
        '
        'ToolStripMenuItem495
        '
        ToolStripMenuItem495.Name = "ToolStripMenuItem495"
        ToolStripMenuItem495.Size = New System.Drawing.Size(205, 6)
        '
        'ToolStripMenuItem422
        '
        ToolStripMenuItem422.Name = "ToolStripMenuItem422"
        ToolStripMenuItem422.Size = New System.Drawing.Size(210, 6)
        '
        'ToolStripMenuItem325
        '
        ToolStripMenuItem325.Name = "ToolStripMenuItem325"
        ToolStripMenuItem325.Size = New System.Drawing.Size(143, 6)
        '
        'MenuItemSCMDepartment2
        '
        MenuItemSCMDepartment2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem332, RequisitingToolStripMenuItem, ToolStripMenuItem412, ItemReceiveToolStripMenuItem5, ToolStripMenuItem437, ItemReturnToolStripMenuItem2, ToolStripMenuItem454, StockInToolStripMenuItem1, ToolStripMenuItem333, DistributionToolStripMenuItem1, ToolStripMenuItem334, StockOutToolStripMenuItem1, ToolStripMenuItem335})
        MenuItemSCMDepartment2.Name = "MenuItemSCMDepartment2"
        MenuItemSCMDepartment2.Size = New System.Drawing.Size(146, 22)
        MenuItemSCMDepartment2.Text = "Department 2"
        '
        'ToolStripMenuItem332
        '
        ToolStripMenuItem332.Name = "ToolStripMenuItem332"
        ToolStripMenuItem332.Size = New System.Drawing.Size(210, 6)
        '
        'RequisitingToolStripMenuItem
        '
        RequisitingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem413, PrepareToolStripMenuItem3, ToolStripMenuItem414, ApproveToolStripMenuItem3, ToolStripMenuItem415})
        RequisitingToolStripMenuItem.Name = "RequisitingToolStripMenuItem"
        RequisitingToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        RequisitingToolStripMenuItem.Text = "Requisiting"
        '
        'ToolStripMenuItem413
        '
        ToolStripMenuItem413.Name = "ToolStripMenuItem413"
        ToolStripMenuItem413.Size = New System.Drawing.Size(116, 6)
        '
        'PrepareToolStripMenuItem3
        '
        PrepareToolStripMenuItem3.Name = "PrepareToolStripMenuItem3"
        PrepareToolStripMenuItem3.Size = New System.Drawing.Size(119, 22)
        PrepareToolStripMenuItem3.Text = "Prepare"
        '
        'ToolStripMenuItem414
        '
        ToolStripMenuItem414.Name = "ToolStripMenuItem414"
        ToolStripMenuItem414.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem3
        '
        ApproveToolStripMenuItem3.Name = "ApproveToolStripMenuItem3"
        ApproveToolStripMenuItem3.Size = New System.Drawing.Size(119, 22)
        ApproveToolStripMenuItem3.Text = "Approve"
        '
        'ToolStripMenuItem415
        '
        ToolStripMenuItem415.Name = "ToolStripMenuItem415"
        ToolStripMenuItem415.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem412
        '
        ToolStripMenuItem412.Name = "ToolStripMenuItem412"
        ToolStripMenuItem412.Size = New System.Drawing.Size(210, 6)
        '
        'ItemReceiveToolStripMenuItem5
        '
        ItemReceiveToolStripMenuItem5.Name = "ItemReceiveToolStripMenuItem5"
        ItemReceiveToolStripMenuItem5.Size = New System.Drawing.Size(213, 22)
        ItemReceiveToolStripMenuItem5.Text = "Item Receive"
        '
        'ToolStripMenuItem437
        '
        ToolStripMenuItem437.Name = "ToolStripMenuItem437"
        ToolStripMenuItem437.Size = New System.Drawing.Size(210, 6)
        '
        'ItemReturnToolStripMenuItem2
        '
        ItemReturnToolStripMenuItem2.Name = "ItemReturnToolStripMenuItem2"
        ItemReturnToolStripMenuItem2.Size = New System.Drawing.Size(213, 22)
        ItemReturnToolStripMenuItem2.Text = "Item Return To Warehouse"
        '
        'ToolStripMenuItem454
        '
        ToolStripMenuItem454.Name = "ToolStripMenuItem454"
        ToolStripMenuItem454.Size = New System.Drawing.Size(210, 6)
        '
        'StockInToolStripMenuItem1
        '
        StockInToolStripMenuItem1.Name = "StockInToolStripMenuItem1"
        StockInToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        StockInToolStripMenuItem1.Text = "Stock In"
        '
        'ToolStripMenuItem333
        '
        ToolStripMenuItem333.Name = "ToolStripMenuItem333"
        ToolStripMenuItem333.Size = New System.Drawing.Size(210, 6)
        '
        'DistributionToolStripMenuItem1
        '
        DistributionToolStripMenuItem1.Name = "DistributionToolStripMenuItem1"
        DistributionToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        DistributionToolStripMenuItem1.Text = "Distribution"
        '
        'ToolStripMenuItem334
        '
        ToolStripMenuItem334.Name = "ToolStripMenuItem334"
        ToolStripMenuItem334.Size = New System.Drawing.Size(210, 6)
        '
        'StockOutToolStripMenuItem1
        '
        StockOutToolStripMenuItem1.Name = "StockOutToolStripMenuItem1"
        StockOutToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        StockOutToolStripMenuItem1.Text = "Stock Out"
        '
        'ToolStripMenuItem335
        '
        ToolStripMenuItem335.Name = "ToolStripMenuItem335"
        ToolStripMenuItem335.Size = New System.Drawing.Size(210, 6)
        '
        'ToolStripMenuItem326
        '
        ToolStripMenuItem326.Name = "ToolStripMenuItem326"
        ToolStripMenuItem326.Size = New System.Drawing.Size(143, 6)
        '
        'MenuItemSCMDepartment3
        '
        MenuItemSCMDepartment3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem336, RequisitionToolStripMenuItem1, ToolStripMenuItem439, ItemReceiveToolStripMenuItem6, ToolStripMenuItem438, ItemReturnToolStripMenuItem3, ToolStripMenuItem455, StockInToolStripMenuItem2, ToolStripMenuItem337, StockOutToolStripMenuItem2, ToolStripMenuItem338})
        MenuItemSCMDepartment3.Name = "MenuItemSCMDepartment3"
        MenuItemSCMDepartment3.Size = New System.Drawing.Size(146, 22)
        MenuItemSCMDepartment3.Text = "Department 3"
        '
        'ToolStripMenuItem336
        '
        ToolStripMenuItem336.Name = "ToolStripMenuItem336"
        ToolStripMenuItem336.Size = New System.Drawing.Size(210, 6)
        '
        'RequisitionToolStripMenuItem1
        '
        RequisitionToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem440, PrepareToolStripMenuItem4, ToolStripMenuItem441, ApproveToolStripMenuItem4, ToolStripMenuItem442})
        RequisitionToolStripMenuItem1.Name = "RequisitionToolStripMenuItem1"
        RequisitionToolStripMenuItem1.Size = New System.Drawing.Size(213, 22)
        RequisitionToolStripMenuItem1.Text = "Requisition"
        '
        'ToolStripMenuItem440
        '
        ToolStripMenuItem440.Name = "ToolStripMenuItem440"
        ToolStripMenuItem440.Size = New System.Drawing.Size(116, 6)
        '
        'PrepareToolStripMenuItem4
        '
        PrepareToolStripMenuItem4.Name = "PrepareToolStripMenuItem4"
        PrepareToolStripMenuItem4.Size = New System.Drawing.Size(119, 22)
        PrepareToolStripMenuItem4.Text = "Prepare"
        '
        'ToolStripMenuItem441
        '
        ToolStripMenuItem441.Name = "ToolStripMenuItem441"
        ToolStripMenuItem441.Size = New System.Drawing.Size(116, 6)
        '
        'ApproveToolStripMenuItem4
        '
        ApproveToolStripMenuItem4.Name = "ApproveToolStripMenuItem4"
        ApproveToolStripMenuItem4.Size = New System.Drawing.Size(119, 22)
        ApproveToolStripMenuItem4.Text = "Approve"
        '
        'ToolStripMenuItem442
        '
        ToolStripMenuItem442.Name = "ToolStripMenuItem442"
        ToolStripMenuItem442.Size = New System.Drawing.Size(116, 6)
        '
        'ToolStripMenuItem439
        '
        ToolStripMenuItem439.Name = "ToolStripMenuItem439"
        ToolStripMenuItem439.Size = New System.Drawing.Size(210, 6)
        '
        'ItemReceiveToolStripMenuItem6
        '
        ItemReceiveToolStripMenuItem6.Name = "ItemReceiveToolStripMenuItem6"
        ItemReceiveToolStripMenuItem6.Size = New System.Drawing.Size(213, 22)
        ItemReceiveToolStripMenuItem6.Text = "Item Receive"
        '
        'ToolStripMenuItem438
        '
        ToolStripMenuItem438.Name = "ToolStripMenuItem438"
        ToolStripMenuItem438.Size = New System.Drawing.Size(210, 6)
        '
        'ItemReturnToolStripMenuItem3
        '
        ItemReturnToolStripMenuItem3.Name = "ItemReturnToolStripMenuItem3"
        ItemReturnToolStripMenuItem3.Size = New System.Drawing.Size(213, 22)
        ItemReturnToolStripMenuItem3.Text = "Item Return To Warehouse"
        '
        'ToolStripMenuItem455
        '
        ToolStripMenuItem455.Name = "ToolStripMenuItem455"
        ToolStripMenuItem455.Size = New System.Drawing.Size(210, 6)
        '
        'StockInToolStripMenuItem2
        '
        StockInToolStripMenuItem2.Name = "StockInToolStripMenuItem2"
        StockInToolStripMenuItem2.Size = New System.Drawing.Size(213, 22)
        StockInToolStripMenuItem2.Text = "Stock In"
        '
        'ToolStripMenuItem337
        '
        ToolStripMenuItem337.Name = "ToolStripMenuItem337"
        ToolStripMenuItem337.Size = New System.Drawing.Size(210, 6)
        '
        'StockOutToolStripMenuItem2
        '
        StockOutToolStripMenuItem2.Name = "StockOutToolStripMenuItem2"
        StockOutToolStripMenuItem2.Size = New System.Drawing.Size(213, 22)
        StockOutToolStripMenuItem2.Text = "Stock Out"
        '
        'ToolStripMenuItem338
        '
        ToolStripMenuItem338.Name = "ToolStripMenuItem338"
        ToolStripMenuItem338.Size = New System.Drawing.Size(210, 6)
        '
        'ToolStripMenuItem327
        '
        ToolStripMenuItem327.Name = "ToolStripMenuItem327"
        ToolStripMenuItem327.Size = New System.Drawing.Size(143, 6)
        '
        'ToolStripMenuItem321
        '
        ToolStripMenuItem321.Name = "ToolStripMenuItem321"
        ToolStripMenuItem321.Size = New System.Drawing.Size(204, 6)
        '
        'SupplierPartyPaymentToolStripMenuItem
        '
        SupplierPartyPaymentToolStripMenuItem.Name = "SupplierPartyPaymentToolStripMenuItem"
        SupplierPartyPaymentToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        SupplierPartyPaymentToolStripMenuItem.Text = "Supplier/Party Payment"
        '
        'ToolStripMenuItem341
        '
        ToolStripMenuItem341.Name = "ToolStripMenuItem341"
        ToolStripMenuItem341.Size = New System.Drawing.Size(204, 6)
        '
        'MenuItemAccountsSCM
        '
        MenuItemAccountsSCM.Name = "MenuItemAccountsSCM"
        MenuItemAccountsSCM.Size = New System.Drawing.Size(207, 22)
        MenuItemAccountsSCM.Text = "Accounts"
        '
        'ToolStripMenuItem553
        '
        ToolStripMenuItem553.Name = "ToolStripMenuItem553"
        ToolStripMenuItem553.Size = New System.Drawing.Size(204, 6)
        '
        'ToolStripMenuItemPatientManagement
        '
        ToolStripMenuItemPatientManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {MainMenuPatientRegistration, ToolStripSeparatorPMS1, MainMenuAccommodationAndOther, ToolStripSeparatorPMS2, MainMenuPatientDiagnosis, ToolStripSeparatorPMS3, MainMenuIPDManagement, ToolStripMenuItem583, MainMenuAdmittedPatient, ToolStripSeparatorPMS4, MainMenuDoctorPrescription, ToolStripSeparatorPMS6, MainMenuPatientPaymentRefundExpenses, ToolStripSeparatorPMS8, MainMenuReportsAndPrinting, ToolStripSeparatorPMS10, MainMenuLIS, ToolStripSeparatorPMS11, MainMenuUnits, ToolStripSeparatorPMS12, MainMenuLaboratoryReagentManagement, ToolStripMenuItem139, SampleManagementToolStripMenuItem, ToolStripMenuItem193, PatientDietKichenToolStripMenuItem, ToolStripMenuItem217, HousekeepingLaundryManagementToolStripMenuItem, ToolStripMenuItem224, ClaimManagementToolStripMenuItem, ToolStripMenuItem225, MainMenuPACS, ToolStripMenuItem284, AmbulanceManagementToolStripMenuItem, ToolStripMenuItem314, MenuItemAccountsPMS, ToolStripMenuItem496, BudgetManagementToolStripMenuItem, ToolStripMenuItem543, NoticeBoardEntryToolStripMenuItem, ToolStripMenuItem580, EveningHealthServiceToolStripMenuItem, ToolStripMenuItem585})
        ToolStripMenuItemPatientManagement.Name = "ToolStripMenuItemPatientManagement"
        ToolStripMenuItemPatientManagement.Size = New System.Drawing.Size(137, 20)
        ToolStripMenuItemPatientManagement.Text = "&Hospital Management"
        '
        'MainMenuPatientRegistration
        '
        MainMenuPatientRegistration.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem148, MenuItemOutdoorTicket, ToolStripMenuItem116, MenuItemHospitalRegistration, ToolStripSeparatorSubPMS2, MenuItemAddService, ToolStripSeparatorSubPMS3, MenuItemPatientInformation, ToolStripSeparatorSubPMS4, MenuItemClinicalHistory, ToolStripSeparatorSubPMS5, MenuItemOPD, ToolStripMenuItem135, MenuItemPatientMessages, ToolStripMenuItem584, MenuPatientQueueManagement, ToolStripMenuItem15, MenueItemPatientServiceQueueStatus})
        MainMenuPatientRegistration.Name = "MainMenuPatientRegistration"
        MainMenuPatientRegistration.Size = New System.Drawing.Size(369, 22)
        MainMenuPatientRegistration.Text = "Patient Info. && &Registration"
        '
        'ToolStripMenuItem148
        '
        ToolStripMenuItem148.Name = "ToolStripMenuItem148"
        ToolStripMenuItem148.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemOutdoorTicket
        '
        MenuItemOutdoorTicket.Name = "MenuItemOutdoorTicket"
        MenuItemOutdoorTicket.Size = New System.Drawing.Size(232, 22)
        MenuItemOutdoorTicket.Text = "Outdoor Ticket"
        '
        'ToolStripMenuItem116
        '
        ToolStripMenuItem116.Name = "ToolStripMenuItem116"
        ToolStripMenuItem116.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemHospitalRegistration
        '
        MenuItemHospitalRegistration.Name = "MenuItemHospitalRegistration"
        MenuItemHospitalRegistration.Size = New System.Drawing.Size(232, 22)
        MenuItemHospitalRegistration.Text = "Diagnostic Registration"
        '
        'ToolStripSeparatorSubPMS2
        '
        ToolStripSeparatorSubPMS2.Name = "ToolStripSeparatorSubPMS2"
        ToolStripSeparatorSubPMS2.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemAddService
        '
        MenuItemAddService.Name = "MenuItemAddService"
        MenuItemAddService.Size = New System.Drawing.Size(232, 22)
        MenuItemAddService.Text = "Add Service"
        '
        'ToolStripSeparatorSubPMS3
        '
        ToolStripSeparatorSubPMS3.Name = "ToolStripSeparatorSubPMS3"
        ToolStripSeparatorSubPMS3.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemPatientInformation
        '
        MenuItemPatientInformation.Name = "MenuItemPatientInformation"
        MenuItemPatientInformation.Size = New System.Drawing.Size(232, 22)
        MenuItemPatientInformation.Text = "Patient Information && ID Card"
        '
        'ToolStripSeparatorSubPMS4
        '
        ToolStripSeparatorSubPMS4.Name = "ToolStripSeparatorSubPMS4"
        ToolStripSeparatorSubPMS4.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemClinicalHistory
        '
        MenuItemClinicalHistory.Name = "MenuItemClinicalHistory"
        MenuItemClinicalHistory.Size = New System.Drawing.Size(232, 22)
        MenuItemClinicalHistory.Text = "Patient Clinical History"
        '
        'ToolStripSeparatorSubPMS5
        '
        ToolStripSeparatorSubPMS5.Name = "ToolStripSeparatorSubPMS5"
        ToolStripSeparatorSubPMS5.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemOPD
        '
        MenuItemOPD.Name = "MenuItemOPD"
        MenuItemOPD.Size = New System.Drawing.Size(232, 22)
        MenuItemOPD.Text = "OPD Registration"
        '
        'ToolStripMenuItem135
        '
        ToolStripMenuItem135.Name = "ToolStripMenuItem135"
        ToolStripMenuItem135.Size = New System.Drawing.Size(229, 6)
        '
        'MenuItemPatientMessages
        '
        MenuItemPatientMessages.Name = "MenuItemPatientMessages"
        MenuItemPatientMessages.Size = New System.Drawing.Size(232, 22)
        MenuItemPatientMessages.Text = "Messages"
        '
        'ToolStripMenuItem584
        '
        ToolStripMenuItem584.Name = "ToolStripMenuItem584"
        ToolStripMenuItem584.Size = New System.Drawing.Size(229, 6)
        '
        'MenuPatientQueueManagement
        '
        MenuPatientQueueManagement.Name = "MenuPatientQueueManagement"
        MenuPatientQueueManagement.Size = New System.Drawing.Size(232, 22)
        MenuPatientQueueManagement.Text = "Patient Queue Token"
        '
        'ToolStripMenuItem15
        '
        ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        ToolStripMenuItem15.Size = New System.Drawing.Size(229, 6)
        '
        'MenueItemPatientServiceQueueStatus
        '
        MenueItemPatientServiceQueueStatus.Name = "MenueItemPatientServiceQueueStatus"
        MenueItemPatientServiceQueueStatus.Size = New System.Drawing.Size(232, 22)
        MenueItemPatientServiceQueueStatus.Text = "Patient Service Queue Status"
        '
        'ToolStripSeparatorPMS1
        '
        ToolStripSeparatorPMS1.Name = "ToolStripSeparatorPMS1"
        ToolStripSeparatorPMS1.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuAccommodationAndOther
        '
        MainMenuAccommodationAndOther.Name = "MainMenuAccommodationAndOther"
        MainMenuAccommodationAndOther.Size = New System.Drawing.Size(369, 22)
        MainMenuAccommodationAndOther.Text = "IPD, &Admission && Billing"
        '
        'ToolStripSeparatorPMS2
        '
        ToolStripSeparatorPMS2.Name = "ToolStripSeparatorPMS2"
        ToolStripSeparatorPMS2.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuPatientDiagnosis
        '
        MainMenuPatientDiagnosis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {MenuItemSampleCollection, ToolStripSeparatorSubPMS6, MenuItemLabSampleCollection, ToolStripSeparatorSubPMS71, MenuItemLabTestEntry, ToolStripSeparatorSubPMS7, MenuItemTestReportGenerationAuto, ToolStripSeparatorSubPMS8, MenuItemTestReportGenerationAuto2, ToolStripSeparatorSubPMS82, MenuItemTestReportGenerationAuto3, ToolStripMenuItem29, MenuItemTestReportGenerationWord, ToolStripSeparatorSubPMS9, MenuItemTestReportGeneationAnyID, ToolStripSeparatorSubPMS111, MenuItemUnpreparedTestReport, ToolStripSeparatorSubPMS10, MenuItemReportCollection, ToolStripSeparatorSubPMSRC, MenuItemReportDelivery, ToolStripSeparatorSubPMSRD, LabTestAdjustmentToolStripMenuItem, ToolStripMenuItem183, MenuItemTestReportPublish, ToolStripMenuItem192, MenuItemTestReportStatus, ToolStripMenuItem589, MenuItemTestReportDeliveryOnApproval, ToolStripMenuItem590})
        MainMenuPatientDiagnosis.Name = "MainMenuPatientDiagnosis"
        MainMenuPatientDiagnosis.Size = New System.Drawing.Size(369, 22)
        MainMenuPatientDiagnosis.Text = "Patient &Diagnosis && Report"
        '
        'MenuItemSampleCollection
        '
        MenuItemSampleCollection.Name = "MenuItemSampleCollection"
        MenuItemSampleCollection.Size = New System.Drawing.Size(332, 22)
        MenuItemSampleCollection.Text = "Sample Collection"
        '
        'ToolStripSeparatorSubPMS6
        '
        ToolStripSeparatorSubPMS6.Name = "ToolStripSeparatorSubPMS6"
        ToolStripSeparatorSubPMS6.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemLabSampleCollection
        '
        MenuItemLabSampleCollection.Name = "MenuItemLabSampleCollection"
        MenuItemLabSampleCollection.Size = New System.Drawing.Size(332, 22)
        MenuItemLabSampleCollection.Text = "Lab Sample Collection"
        '
        'ToolStripSeparatorSubPMS71
        '
        ToolStripSeparatorSubPMS71.Name = "ToolStripSeparatorSubPMS71"
        ToolStripSeparatorSubPMS71.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemLabTestEntry
        '
        MenuItemLabTestEntry.Name = "MenuItemLabTestEntry"
        MenuItemLabTestEntry.Size = New System.Drawing.Size(332, 22)
        MenuItemLabTestEntry.Text = "Lab Test Entry"
        MenuItemLabTestEntry.Visible = False
        '
        'ToolStripSeparatorSubPMS7
        '
        ToolStripSeparatorSubPMS7.Name = "ToolStripSeparatorSubPMS7"
        ToolStripSeparatorSubPMS7.Size = New System.Drawing.Size(329, 6)
        ToolStripSeparatorSubPMS7.Visible = False
        '
        'MenuItemTestReportGenerationAuto
        '
        MenuItemTestReportGenerationAuto.Name = "MenuItemTestReportGenerationAuto"
        MenuItemTestReportGenerationAuto.Size = New System.Drawing.Size(332, 22)
        MenuItemTestReportGenerationAuto.Text = "Test Report Generation"
        '
        'ToolStripSeparatorSubPMS8
        '
        ToolStripSeparatorSubPMS8.Name = "ToolStripSeparatorSubPMS8"
        ToolStripSeparatorSubPMS8.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemTestReportGenerationAuto2
        '
        MenuItemTestReportGenerationAuto2.Name = "MenuItemTestReportGenerationAuto2"
        MenuItemTestReportGenerationAuto2.Size = New System.Drawing.Size(332, 22)
        MenuItemTestReportGenerationAuto2.Text = "Test Report Generation (Format 2)"
        '
        'ToolStripSeparatorSubPMS82
        '
        ToolStripSeparatorSubPMS82.Name = "ToolStripSeparatorSubPMS82"
        ToolStripSeparatorSubPMS82.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemTestReportGenerationAuto3
        '
        MenuItemTestReportGenerationAuto3.Name = "MenuItemTestReportGenerationAuto3"
        MenuItemTestReportGenerationAuto3.Size = New System.Drawing.Size(332, 22)
        MenuItemTestReportGenerationAuto3.Text = "Test Report Generation (Format 3)"
        '
        'ToolStripMenuItem29
        '
        ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        ToolStripMenuItem29.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemTestReportGenerationWord
        '
        MenuItemTestReportGenerationWord.Name = "MenuItemTestReportGenerationWord"
        MenuItemTestReportGenerationWord.Size = New System.Drawing.Size(332, 22)
        MenuItemTestReportGenerationWord.Text = "Test Report Generation (Microsoft Word Support)"
        '
        'ToolStripSeparatorSubPMS9
        '
        ToolStripSeparatorSubPMS9.Name = "ToolStripSeparatorSubPMS9"
        ToolStripSeparatorSubPMS9.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemTestReportGeneationAnyID
        '
        MenuItemTestReportGeneationAnyID.Name = "MenuItemTestReportGeneationAnyID"
        MenuItemTestReportGeneationAnyID.Size = New System.Drawing.Size(332, 22)
        MenuItemTestReportGeneationAnyID.Text = "Test Report Geneation (Any ID)"
        '
        'ToolStripSeparatorSubPMS111
        '
        ToolStripSeparatorSubPMS111.Name = "ToolStripSeparatorSubPMS111"
        ToolStripSeparatorSubPMS111.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemUnpreparedTestReport
        '
        MenuItemUnpreparedTestReport.Name = "MenuItemUnpreparedTestReport"
        MenuItemUnpreparedTestReport.Size = New System.Drawing.Size(332, 22)
        MenuItemUnpreparedTestReport.Text = "Unprepared Test Report"
        '
        'ToolStripSeparatorSubPMS10
        '
        ToolStripSeparatorSubPMS10.Name = "ToolStripSeparatorSubPMS10"
        ToolStripSeparatorSubPMS10.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemReportCollection
        '
        MenuItemReportCollection.Name = "MenuItemReportCollection"
        MenuItemReportCollection.Size = New System.Drawing.Size(332, 22)
        MenuItemReportCollection.Text = "Report Collection"
        '
        'ToolStripSeparatorSubPMSRC
        '
        ToolStripSeparatorSubPMSRC.Name = "ToolStripSeparatorSubPMSRC"
        ToolStripSeparatorSubPMSRC.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemReportDelivery
        '
        MenuItemReportDelivery.Name = "MenuItemReportDelivery"
        MenuItemReportDelivery.Size = New System.Drawing.Size(332, 22)
        MenuItemReportDelivery.Text = "Report Delivery"
        '
        'ToolStripSeparatorSubPMSRD
        '
        ToolStripSeparatorSubPMSRD.Name = "ToolStripSeparatorSubPMSRD"
        ToolStripSeparatorSubPMSRD.Size = New System.Drawing.Size(329, 6)
        '
        'LabTestAdjustmentToolStripMenuItem
        '
        LabTestAdjustmentToolStripMenuItem.Name = "LabTestAdjustmentToolStripMenuItem"
        LabTestAdjustmentToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        LabTestAdjustmentToolStripMenuItem.Text = "Lab Test Adjustment"
        '
        'ToolStripMenuItem183
        '
        ToolStripMenuItem183.Name = "ToolStripMenuItem183"
        ToolStripMenuItem183.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemTestReportPublish
        '
        MenuItemTestReportPublish.Name = "MenuItemTestReportPublish"
        MenuItemTestReportPublish.Size = New System.Drawing.Size(332, 22)
        MenuItemTestReportPublish.Text = "Test Report Publish"
        '
        'ToolStripMenuItem192
        '
        ToolStripMenuItem192.Name = "ToolStripMenuItem192"
        ToolStripMenuItem192.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemTestReportStatus
        '
        MenuItemTestReportStatus.Name = "MenuItemTestReportStatus"
        MenuItemTestReportStatus.Size = New System.Drawing.Size(332, 22)
        MenuItemTestReportStatus.Text = "Test Report Status"
        '
        'ToolStripMenuItem589
        '
        ToolStripMenuItem589.Name = "ToolStripMenuItem589"
        ToolStripMenuItem589.Size = New System.Drawing.Size(329, 6)
        '
        'MenuItemTestReportDeliveryOnApproval
        '
        MenuItemTestReportDeliveryOnApproval.Name = "MenuItemTestReportDeliveryOnApproval"
        MenuItemTestReportDeliveryOnApproval.Size = New System.Drawing.Size(332, 22)
        MenuItemTestReportDeliveryOnApproval.Text = "Report Delivery On Approval"
        '
        'ToolStripMenuItem590
        '
        ToolStripMenuItem590.Name = "ToolStripMenuItem590"
        ToolStripMenuItem590.Size = New System.Drawing.Size(329, 6)
        '
        'ToolStripSeparatorPMS3
        '
        ToolStripSeparatorPMS3.Name = "ToolStripSeparatorPMS3"
        ToolStripSeparatorPMS3.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuIPDManagement
        '
        MainMenuIPDManagement.Name = "MainMenuIPDManagement"
        MainMenuIPDManagement.Size = New System.Drawing.Size(369, 22)
        MainMenuIPDManagement.Text = "IPD Management"
        '
        'ToolStripMenuItem583
        '
        ToolStripMenuItem583.Name = "ToolStripMenuItem583"
        ToolStripMenuItem583.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuAdmittedPatient
        '
        MainMenuAdmittedPatient.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem475, OperationListToolStripMenuItem, ToolStripMenuItem398, MenuItemPatientProgress, ToolStripSeparatorSubPMS12, MenuItemPatientObservation, ToolStripSeparatorSubPMS13, MenuItemPatientDischarge, ToolStripSeparatorSubPMS14, MenuItemPatientOperationAgreement, ToolStripSeparatorSubPMS15, MenuItemPatientOperation, ToolStripSeparatorSubPMS16, OperationTheatreToolStripMenuItem, ToolStripMenuItem226, CarePlansToolStripMenuItem, ToolStripMenuItem233, KidneyDialysisRoasterToolStripMenuItem, ToolStripMenuItem272, PatientDeathRecordsToolStripMenuItem, ToolStripMenuItem399})
        MainMenuAdmittedPatient.Name = "MainMenuAdmittedPatient"
        MainMenuAdmittedPatient.Size = New System.Drawing.Size(369, 22)
        MainMenuAdmittedPatient.Text = "&Indoor Patient, Operation Management && Death Record"
        '
        'ToolStripMenuItem475
        '
        ToolStripMenuItem475.Name = "ToolStripMenuItem475"
        ToolStripMenuItem475.Size = New System.Drawing.Size(276, 6)
        '
        'OperationListToolStripMenuItem
        '
        OperationListToolStripMenuItem.Name = "OperationListToolStripMenuItem"
        OperationListToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        OperationListToolStripMenuItem.Text = "Operation List"
        '
        'ToolStripMenuItem398
        '
        ToolStripMenuItem398.Name = "ToolStripMenuItem398"
        ToolStripMenuItem398.Size = New System.Drawing.Size(276, 6)
        '
        'MenuItemPatientProgress
        '
        MenuItemPatientProgress.Name = "MenuItemPatientProgress"
        MenuItemPatientProgress.Size = New System.Drawing.Size(279, 22)
        MenuItemPatientProgress.Text = "Patient Progress"
        '
        'ToolStripSeparatorSubPMS12
        '
        ToolStripSeparatorSubPMS12.Name = "ToolStripSeparatorSubPMS12"
        ToolStripSeparatorSubPMS12.Size = New System.Drawing.Size(276, 6)
        '
        'MenuItemPatientObservation
        '
        MenuItemPatientObservation.AccessibleDescription = ""
        MenuItemPatientObservation.Name = "MenuItemPatientObservation"
        MenuItemPatientObservation.Size = New System.Drawing.Size(279, 22)
        MenuItemPatientObservation.Text = "Patient Observation"
        '
        'ToolStripSeparatorSubPMS13
        '
        ToolStripSeparatorSubPMS13.Name = "ToolStripSeparatorSubPMS13"
        ToolStripSeparatorSubPMS13.Size = New System.Drawing.Size(276, 6)
        '
        'MenuItemPatientDischarge
        '
        MenuItemPatientDischarge.Name = "MenuItemPatientDischarge"
        MenuItemPatientDischarge.Size = New System.Drawing.Size(279, 22)
        MenuItemPatientDischarge.Text = "Patient Discharge"
        '
        'ToolStripSeparatorSubPMS14
        '
        ToolStripSeparatorSubPMS14.Name = "ToolStripSeparatorSubPMS14"
        ToolStripSeparatorSubPMS14.Size = New System.Drawing.Size(276, 6)
        '
        'MenuItemPatientOperationAgreement
        '
        MenuItemPatientOperationAgreement.Name = "MenuItemPatientOperationAgreement"
        MenuItemPatientOperationAgreement.Size = New System.Drawing.Size(279, 22)
        MenuItemPatientOperationAgreement.Text = "Patient Operation Agreement"
        '
        'ToolStripSeparatorSubPMS15
        '
        ToolStripSeparatorSubPMS15.Name = "ToolStripSeparatorSubPMS15"
        ToolStripSeparatorSubPMS15.Size = New System.Drawing.Size(276, 6)
        '
        'MenuItemPatientOperation
        '
        MenuItemPatientOperation.Name = "MenuItemPatientOperation"
        MenuItemPatientOperation.Size = New System.Drawing.Size(279, 22)
        MenuItemPatientOperation.Text = "Patient Operation"
        '
        'ToolStripSeparatorSubPMS16
        '
        ToolStripSeparatorSubPMS16.Name = "ToolStripSeparatorSubPMS16"
        ToolStripSeparatorSubPMS16.Size = New System.Drawing.Size(276, 6)
        '
        'OperationTheatreToolStripMenuItem
        '
        OperationTheatreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem227, RoomsToolStripMenuItem1, ToolStripMenuItem228, EmergencyRoomToolStripMenuItem, ToolStripMenuItem234, RequestsToolStripMenuItem, ToolStripMenuItem229, SchedulingToolStripMenuItem, ToolStripMenuItem230, PreOperativeChecklistsToolStripMenuItem, ToolStripMenuItem231, WorkListsToolStripMenuItem, ToolStripMenuItem232})
        OperationTheatreToolStripMenuItem.Name = "OperationTheatreToolStripMenuItem"
        OperationTheatreToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        OperationTheatreToolStripMenuItem.Text = "Operation Theatre && Emergency Room"
        '
        'ToolStripMenuItem227
        '
        ToolStripMenuItem227.Name = "ToolStripMenuItem227"
        ToolStripMenuItem227.Size = New System.Drawing.Size(200, 6)
        '
        'RoomsToolStripMenuItem1
        '
        RoomsToolStripMenuItem1.Name = "RoomsToolStripMenuItem1"
        RoomsToolStripMenuItem1.Size = New System.Drawing.Size(203, 22)
        RoomsToolStripMenuItem1.Text = "Operation Rooms"
        '
        'ToolStripMenuItem228
        '
        ToolStripMenuItem228.Name = "ToolStripMenuItem228"
        ToolStripMenuItem228.Size = New System.Drawing.Size(200, 6)
        '
        'EmergencyRoomToolStripMenuItem
        '
        EmergencyRoomToolStripMenuItem.Name = "EmergencyRoomToolStripMenuItem"
        EmergencyRoomToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        EmergencyRoomToolStripMenuItem.Text = "Emergency Rooms"
        '
        'ToolStripMenuItem234
        '
        ToolStripMenuItem234.Name = "ToolStripMenuItem234"
        ToolStripMenuItem234.Size = New System.Drawing.Size(200, 6)
        '
        'RequestsToolStripMenuItem
        '
        RequestsToolStripMenuItem.Name = "RequestsToolStripMenuItem"
        RequestsToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        RequestsToolStripMenuItem.Text = "Requests"
        '
        'ToolStripMenuItem229
        '
        ToolStripMenuItem229.Name = "ToolStripMenuItem229"
        ToolStripMenuItem229.Size = New System.Drawing.Size(200, 6)
        '
        'SchedulingToolStripMenuItem
        '
        SchedulingToolStripMenuItem.Name = "SchedulingToolStripMenuItem"
        SchedulingToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        SchedulingToolStripMenuItem.Text = "Scheduling"
        '
        'ToolStripMenuItem230
        '
        ToolStripMenuItem230.Name = "ToolStripMenuItem230"
        ToolStripMenuItem230.Size = New System.Drawing.Size(200, 6)
        '
        'PreOperativeChecklistsToolStripMenuItem
        '
        PreOperativeChecklistsToolStripMenuItem.Name = "PreOperativeChecklistsToolStripMenuItem"
        PreOperativeChecklistsToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        PreOperativeChecklistsToolStripMenuItem.Text = "Pre-Operative Checklists"
        '
        'ToolStripMenuItem231
        '
        ToolStripMenuItem231.Name = "ToolStripMenuItem231"
        ToolStripMenuItem231.Size = New System.Drawing.Size(200, 6)
        '
        'WorkListsToolStripMenuItem
        '
        WorkListsToolStripMenuItem.Name = "WorkListsToolStripMenuItem"
        WorkListsToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        WorkListsToolStripMenuItem.Text = "Work lists"
        '
        'ToolStripMenuItem232
        '
        ToolStripMenuItem232.Name = "ToolStripMenuItem232"
        ToolStripMenuItem232.Size = New System.Drawing.Size(200, 6)
        '
        'ToolStripMenuItem226
        '
        ToolStripMenuItem226.Name = "ToolStripMenuItem226"
        ToolStripMenuItem226.Size = New System.Drawing.Size(276, 6)
        '
        'CarePlansToolStripMenuItem
        '
        CarePlansToolStripMenuItem.Name = "CarePlansToolStripMenuItem"
        CarePlansToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        CarePlansToolStripMenuItem.Text = "Care Plans"
        '
        'ToolStripMenuItem233
        '
        ToolStripMenuItem233.Name = "ToolStripMenuItem233"
        ToolStripMenuItem233.Size = New System.Drawing.Size(276, 6)
        '
        'KidneyDialysisRoasterToolStripMenuItem
        '
        KidneyDialysisRoasterToolStripMenuItem.Name = "KidneyDialysisRoasterToolStripMenuItem"
        KidneyDialysisRoasterToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        KidneyDialysisRoasterToolStripMenuItem.Text = "Kidney Dialysis Roaster"
        '
        'ToolStripMenuItem272
        '
        ToolStripMenuItem272.Name = "ToolStripMenuItem272"
        ToolStripMenuItem272.Size = New System.Drawing.Size(276, 6)
        '
        'PatientDeathRecordsToolStripMenuItem
        '
        PatientDeathRecordsToolStripMenuItem.Name = "PatientDeathRecordsToolStripMenuItem"
        PatientDeathRecordsToolStripMenuItem.Size = New System.Drawing.Size(279, 22)
        PatientDeathRecordsToolStripMenuItem.Text = "Patient Death Records"
        '
        'ToolStripMenuItem399
        '
        ToolStripMenuItem399.Name = "ToolStripMenuItem399"
        ToolStripMenuItem399.Size = New System.Drawing.Size(276, 6)
        '
        'ToolStripSeparatorPMS4
        '
        ToolStripSeparatorPMS4.Name = "ToolStripSeparatorPMS4"
        ToolStripSeparatorPMS4.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuDoctorPrescription
        '
        MainMenuDoctorPrescription.Name = "MainMenuDoctorPrescription"
        MainMenuDoctorPrescription.Size = New System.Drawing.Size(369, 22)
        MainMenuDoctorPrescription.Text = "Doctor's Prescription"
        '
        'ToolStripSeparatorPMS6
        '
        ToolStripSeparatorPMS6.Name = "ToolStripSeparatorPMS6"
        ToolStripSeparatorPMS6.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuPatientPaymentRefundExpenses
        '
        MainMenuPatientPaymentRefundExpenses.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem27, MainMenuPatientPayment, ToolStripMenuItem64, MainMenuRegistrationRefund, ToolStripMenuItem28, MainMenuPatientChargeDistribution, ToolStripMenuItem33, CashTransferToolStripMenuItem1, ToolStripMenuItem133})
        MainMenuPatientPaymentRefundExpenses.Name = "MainMenuPatientPaymentRefundExpenses"
        MainMenuPatientPaymentRefundExpenses.Size = New System.Drawing.Size(369, 22)
        MainMenuPatientPaymentRefundExpenses.Text = "Payments, Refund && Expenses"
        '
        'ToolStripMenuItem27
        '
        ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        ToolStripMenuItem27.Size = New System.Drawing.Size(214, 6)
        '
        'MainMenuPatientPayment
        '
        MainMenuPatientPayment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem104, MenuItemRegistrationPayment, ToolStripMenuItem252, RegistrationMulitTrackSpecialCareOfToolStripMenuItem, ToolStripMenuItem253, MenuItemAccommodationOtherChargePayment, ToolStripMenuItem254, MenuItemRFPayment, ToolStripMenuItem255, MenuItemRFAdmission, ToolStripMenuItem259, MenuItemPatientChargePayment, ToolStripMenuItem256, FundInToolStripMenuItem1, ToolStripMenuItem257, CalculationToolStripMenuItem, ToolStripMenuItem258, MenuItemDoctorReportFee, ToolStripMenuItem134})
        MainMenuPatientPayment.Name = "MainMenuPatientPayment"
        MainMenuPatientPayment.Size = New System.Drawing.Size(217, 22)
        MainMenuPatientPayment.Text = "Payments"
        '
        'ToolStripMenuItem104
        '
        ToolStripMenuItem104.Name = "ToolStripMenuItem104"
        ToolStripMenuItem104.Size = New System.Drawing.Size(285, 6)
        '
        'MenuItemRegistrationPayment
        '
        MenuItemRegistrationPayment.Name = "MenuItemRegistrationPayment"
        MenuItemRegistrationPayment.Size = New System.Drawing.Size(288, 22)
        MenuItemRegistrationPayment.Text = "Diagnostic Due Payment"
        '
        'ToolStripMenuItem252
        '
        ToolStripMenuItem252.Name = "ToolStripMenuItem252"
        ToolStripMenuItem252.Size = New System.Drawing.Size(285, 6)
        '
        'RegistrationMulitTrackSpecialCareOfToolStripMenuItem
        '
        RegistrationMulitTrackSpecialCareOfToolStripMenuItem.Name = "RegistrationMulitTrackSpecialCareOfToolStripMenuItem"
        RegistrationMulitTrackSpecialCareOfToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        RegistrationMulitTrackSpecialCareOfToolStripMenuItem.Text = "Registration (Mulit-Track Special CareOf)"
        '
        'ToolStripMenuItem253
        '
        ToolStripMenuItem253.Name = "ToolStripMenuItem253"
        ToolStripMenuItem253.Size = New System.Drawing.Size(285, 6)
        '
        'MenuItemAccommodationOtherChargePayment
        '
        MenuItemAccommodationOtherChargePayment.Name = "MenuItemAccommodationOtherChargePayment"
        MenuItemAccommodationOtherChargePayment.Size = New System.Drawing.Size(288, 22)
        MenuItemAccommodationOtherChargePayment.Text = "IPD Payment"
        '
        'ToolStripMenuItem254
        '
        ToolStripMenuItem254.Name = "ToolStripMenuItem254"
        ToolStripMenuItem254.Size = New System.Drawing.Size(285, 6)
        '
        'MenuItemRFPayment
        '
        MenuItemRFPayment.Name = "MenuItemRFPayment"
        MenuItemRFPayment.Size = New System.Drawing.Size(288, 22)
        MenuItemRFPayment.Text = "R/F - Diagnostic"
        '
        'ToolStripMenuItem255
        '
        ToolStripMenuItem255.Name = "ToolStripMenuItem255"
        ToolStripMenuItem255.Size = New System.Drawing.Size(285, 6)
        '
        'MenuItemRFAdmission
        '
        MenuItemRFAdmission.Name = "MenuItemRFAdmission"
        MenuItemRFAdmission.Size = New System.Drawing.Size(288, 22)
        MenuItemRFAdmission.Text = "R/F - IPD"
        '
        'ToolStripMenuItem259
        '
        ToolStripMenuItem259.Name = "ToolStripMenuItem259"
        ToolStripMenuItem259.Size = New System.Drawing.Size(285, 6)
        '
        'MenuItemPatientChargePayment
        '
        MenuItemPatientChargePayment.Name = "MenuItemPatientChargePayment"
        MenuItemPatientChargePayment.Size = New System.Drawing.Size(288, 22)
        MenuItemPatientChargePayment.Text = "Patient Charge Payment"
        '
        'ToolStripMenuItem256
        '
        ToolStripMenuItem256.Name = "ToolStripMenuItem256"
        ToolStripMenuItem256.Size = New System.Drawing.Size(285, 6)
        '
        'FundInToolStripMenuItem1
        '
        FundInToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem260, CareofToolStripMenuItem, ToolStripMenuItem261, PatientToolStripMenuItem, ToolStripMenuItem262, MiscellaneousToolStripMenuItem, ToolStripMenuItem263})
        FundInToolStripMenuItem1.Name = "FundInToolStripMenuItem1"
        FundInToolStripMenuItem1.Size = New System.Drawing.Size(288, 22)
        FundInToolStripMenuItem1.Text = "Fund In"
        '
        'ToolStripMenuItem260
        '
        ToolStripMenuItem260.Name = "ToolStripMenuItem260"
        ToolStripMenuItem260.Size = New System.Drawing.Size(146, 6)
        '
        'CareofToolStripMenuItem
        '
        CareofToolStripMenuItem.Name = "CareofToolStripMenuItem"
        CareofToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        CareofToolStripMenuItem.Text = "Careof/Agent"
        '
        'ToolStripMenuItem261
        '
        ToolStripMenuItem261.Name = "ToolStripMenuItem261"
        ToolStripMenuItem261.Size = New System.Drawing.Size(146, 6)
        '
        'PatientToolStripMenuItem
        '
        PatientToolStripMenuItem.Name = "PatientToolStripMenuItem"
        PatientToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        PatientToolStripMenuItem.Text = "Patient"
        '
        'ToolStripMenuItem262
        '
        ToolStripMenuItem262.Name = "ToolStripMenuItem262"
        ToolStripMenuItem262.Size = New System.Drawing.Size(146, 6)
        '
        'MiscellaneousToolStripMenuItem
        '
        MiscellaneousToolStripMenuItem.Name = "MiscellaneousToolStripMenuItem"
        MiscellaneousToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        MiscellaneousToolStripMenuItem.Text = "Miscellaneous"
        '
        'ToolStripMenuItem263
        '
        ToolStripMenuItem263.Name = "ToolStripMenuItem263"
        ToolStripMenuItem263.Size = New System.Drawing.Size(146, 6)
        '
        'ToolStripMenuItem257
        '
        ToolStripMenuItem257.Name = "ToolStripMenuItem257"
        ToolStripMenuItem257.Size = New System.Drawing.Size(285, 6)
        '
        'CalculationToolStripMenuItem
        '
        CalculationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem264, UserWiseNetIncomeToolStripMenuItem2, ToolStripMenuItem265})
        CalculationToolStripMenuItem.Name = "CalculationToolStripMenuItem"
        CalculationToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        CalculationToolStripMenuItem.Text = "Calculation"
        '
        'ToolStripMenuItem264
        '
        ToolStripMenuItem264.Name = "ToolStripMenuItem264"
        ToolStripMenuItem264.Size = New System.Drawing.Size(183, 6)
        '
        'UserWiseNetIncomeToolStripMenuItem2
        '
        UserWiseNetIncomeToolStripMenuItem2.Name = "UserWiseNetIncomeToolStripMenuItem2"
        UserWiseNetIncomeToolStripMenuItem2.Size = New System.Drawing.Size(186, 22)
        UserWiseNetIncomeToolStripMenuItem2.Text = "User wise net income"
        '
        'ToolStripMenuItem265
        '
        ToolStripMenuItem265.Name = "ToolStripMenuItem265"
        ToolStripMenuItem265.Size = New System.Drawing.Size(183, 6)
        '
        'ToolStripMenuItem258
        '
        ToolStripMenuItem258.Name = "ToolStripMenuItem258"
        ToolStripMenuItem258.Size = New System.Drawing.Size(285, 6)
        '
        'MenuItemDoctorReportFee
        '
        MenuItemDoctorReportFee.Name = "MenuItemDoctorReportFee"
        MenuItemDoctorReportFee.Size = New System.Drawing.Size(288, 22)
        MenuItemDoctorReportFee.Text = "Doctor Report Fee"
        '
        'ToolStripMenuItem134
        '
        ToolStripMenuItem134.Name = "ToolStripMenuItem134"
        ToolStripMenuItem134.Size = New System.Drawing.Size(285, 6)
        '
        'ToolStripMenuItem64
        '
        ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        ToolStripMenuItem64.Size = New System.Drawing.Size(214, 6)
        '
        'MainMenuRegistrationRefund
        '
        MainMenuRegistrationRefund.Name = "MainMenuRegistrationRefund"
        MainMenuRegistrationRefund.Size = New System.Drawing.Size(217, 22)
        MainMenuRegistrationRefund.Text = "Refund"
        '
        'ToolStripMenuItem28
        '
        ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        ToolStripMenuItem28.Size = New System.Drawing.Size(214, 6)
        '
        'MainMenuPatientChargeDistribution
        '
        MainMenuPatientChargeDistribution.Name = "MainMenuPatientChargeDistribution"
        MainMenuPatientChargeDistribution.Size = New System.Drawing.Size(217, 22)
        MainMenuPatientChargeDistribution.Text = "Patient Charge Distribution"
        '
        'ToolStripMenuItem33
        '
        ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        ToolStripMenuItem33.Size = New System.Drawing.Size(214, 6)
        '
        'CashTransferToolStripMenuItem1
        '
        CashTransferToolStripMenuItem1.Name = "CashTransferToolStripMenuItem1"
        CashTransferToolStripMenuItem1.Size = New System.Drawing.Size(217, 22)
        CashTransferToolStripMenuItem1.Text = "Cash Transfer"
        '
        'ToolStripMenuItem133
        '
        ToolStripMenuItem133.Name = "ToolStripMenuItem133"
        ToolStripMenuItem133.Size = New System.Drawing.Size(214, 6)
        '
        'ToolStripSeparatorPMS8
        '
        ToolStripSeparatorPMS8.Name = "ToolStripSeparatorPMS8"
        ToolStripSeparatorPMS8.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuReportsAndPrinting
        '
        MainMenuReportsAndPrinting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {MenuItemServiceReports, ToolStripSeparatorSubPMS20, MenuItemPathologyReports, ToolStripSeparatorSubPMS21, MenuItemServices, ToolStripSeparatorSubPMS22, MenuItemAppointmentSlip, ToolStripSeparatorSubPMS23, MenuItemMoneyReceipt, ToolStripSeparatorSubPMS24, MenuItemPrintDocuments, ToolStripSeparatorSubPMS25, PrintBarcodeToolStripMenuItem})
        MainMenuReportsAndPrinting.Name = "MainMenuReportsAndPrinting"
        MainMenuReportsAndPrinting.Size = New System.Drawing.Size(369, 22)
        MainMenuReportsAndPrinting.Text = "Reports && Key Performance Indicator System (KPIS)"
        '
        'MenuItemServiceReports
        '
        MenuItemServiceReports.Name = "MenuItemServiceReports"
        MenuItemServiceReports.Size = New System.Drawing.Size(173, 22)
        MenuItemServiceReports.Text = "Service Reports"
        '
        'ToolStripSeparatorSubPMS20
        '
        ToolStripSeparatorSubPMS20.Name = "ToolStripSeparatorSubPMS20"
        ToolStripSeparatorSubPMS20.Size = New System.Drawing.Size(170, 6)
        '
        'MenuItemPathologyReports
        '
        MenuItemPathologyReports.Name = "MenuItemPathologyReports"
        MenuItemPathologyReports.Size = New System.Drawing.Size(173, 22)
        MenuItemPathologyReports.Text = "Diagnostic Reports"
        '
        'ToolStripSeparatorSubPMS21
        '
        ToolStripSeparatorSubPMS21.Name = "ToolStripSeparatorSubPMS21"
        ToolStripSeparatorSubPMS21.Size = New System.Drawing.Size(170, 6)
        '
        'MenuItemServices
        '
        MenuItemServices.Name = "MenuItemServices"
        MenuItemServices.Size = New System.Drawing.Size(173, 22)
        MenuItemServices.Text = "Services"
        '
        'ToolStripSeparatorSubPMS22
        '
        ToolStripSeparatorSubPMS22.Name = "ToolStripSeparatorSubPMS22"
        ToolStripSeparatorSubPMS22.Size = New System.Drawing.Size(170, 6)
        '
        'MenuItemAppointmentSlip
        '
        MenuItemAppointmentSlip.Name = "MenuItemAppointmentSlip"
        MenuItemAppointmentSlip.Size = New System.Drawing.Size(173, 22)
        MenuItemAppointmentSlip.Text = "Appointment Slip"
        '
        'ToolStripSeparatorSubPMS23
        '
        ToolStripSeparatorSubPMS23.Name = "ToolStripSeparatorSubPMS23"
        ToolStripSeparatorSubPMS23.Size = New System.Drawing.Size(170, 6)
        '
        'MenuItemMoneyReceipt
        '
        MenuItemMoneyReceipt.Name = "MenuItemMoneyReceipt"
        MenuItemMoneyReceipt.Size = New System.Drawing.Size(173, 22)
        MenuItemMoneyReceipt.Text = "Money Receipt"
        '
        'ToolStripSeparatorSubPMS24
        '
        ToolStripSeparatorSubPMS24.Name = "ToolStripSeparatorSubPMS24"
        ToolStripSeparatorSubPMS24.Size = New System.Drawing.Size(170, 6)
        '
        'MenuItemPrintDocuments
        '
        MenuItemPrintDocuments.Name = "MenuItemPrintDocuments"
        MenuItemPrintDocuments.Size = New System.Drawing.Size(173, 22)
        MenuItemPrintDocuments.Text = "Print Documents"
        '
        'ToolStripSeparatorSubPMS25
        '
        ToolStripSeparatorSubPMS25.Name = "ToolStripSeparatorSubPMS25"
        ToolStripSeparatorSubPMS25.Size = New System.Drawing.Size(170, 6)
        '
        'PrintBarcodeToolStripMenuItem
        '
        PrintBarcodeToolStripMenuItem.Name = "PrintBarcodeToolStripMenuItem"
        PrintBarcodeToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        PrintBarcodeToolStripMenuItem.Text = "Print Barcode"
        '
        'ToolStripSeparatorPMS10
        '
        ToolStripSeparatorPMS10.Name = "ToolStripSeparatorPMS10"
        ToolStripSeparatorPMS10.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuLIS
        '
        MainMenuLIS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {MenuItemPatientManagementExportData, ToolStripSeparatorSubPMS26, MenuItemPatientManagementImportData, ToolStripSeparatorSubPMS27, ImportRegistrationDataToolStripMenuItem, ToolStripMenuItem273, MenuItemPatientManagementUploadFileForDoctorFeedback, ToolStripMenuItem372})
        MainMenuLIS.Name = "MainMenuLIS"
        MainMenuLIS.Size = New System.Drawing.Size(369, 22)
        MainMenuLIS.Text = "&LIS (Laboratory Information System)"
        '
        'MenuItemPatientManagementExportData
        '
        MenuItemPatientManagementExportData.Name = "MenuItemPatientManagementExportData"
        MenuItemPatientManagementExportData.Size = New System.Drawing.Size(243, 22)
        MenuItemPatientManagementExportData.Text = "Data Export"
        '
        'ToolStripSeparatorSubPMS26
        '
        ToolStripSeparatorSubPMS26.Name = "ToolStripSeparatorSubPMS26"
        ToolStripSeparatorSubPMS26.Size = New System.Drawing.Size(240, 6)
        '
        'MenuItemPatientManagementImportData
        '
        MenuItemPatientManagementImportData.Name = "MenuItemPatientManagementImportData"
        MenuItemPatientManagementImportData.Size = New System.Drawing.Size(243, 22)
        MenuItemPatientManagementImportData.Text = "Data Import"
        '
        'ToolStripSeparatorSubPMS27
        '
        ToolStripSeparatorSubPMS27.Name = "ToolStripSeparatorSubPMS27"
        ToolStripSeparatorSubPMS27.Size = New System.Drawing.Size(240, 6)
        '
        'ImportRegistrationDataToolStripMenuItem
        '
        ImportRegistrationDataToolStripMenuItem.Name = "ImportRegistrationDataToolStripMenuItem"
        ImportRegistrationDataToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        ImportRegistrationDataToolStripMenuItem.Text = "Import Registration Data"
        '
        'ToolStripMenuItem273
        '
        ToolStripMenuItem273.Name = "ToolStripMenuItem273"
        ToolStripMenuItem273.Size = New System.Drawing.Size(240, 6)
        '
        'MenuItemPatientManagementUploadFileForDoctorFeedback
        '
        MenuItemPatientManagementUploadFileForDoctorFeedback.Name = "MenuItemPatientManagementUploadFileForDoctorFeedback"
        MenuItemPatientManagementUploadFileForDoctorFeedback.Size = New System.Drawing.Size(243, 22)
        MenuItemPatientManagementUploadFileForDoctorFeedback.Text = "Upload File for Doctor Feedback"
        '
        'ToolStripMenuItem372
        '
        ToolStripMenuItem372.Name = "ToolStripMenuItem372"
        ToolStripMenuItem372.Size = New System.Drawing.Size(240, 6)
        '
        'ToolStripSeparatorPMS11
        '
        ToolStripSeparatorPMS11.Name = "ToolStripSeparatorPMS11"
        ToolStripSeparatorPMS11.Size = New System.Drawing.Size(366, 6)
        '
        'MainMenuUnits
        '
        MainMenuUnits.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem18, MenuBloodBankManagement, ToolStripMenuItem246, PhysiotherapyToolStripMenuItem, ToolStripMenuItem247, DentalToolStripMenuItem, ToolStripMenuItem248, ThyroidToolStripMenuItem, ToolStripMenuItem591})
        MainMenuUnits.Name = "MainMenuUnits"
        MainMenuUnits.Size = New System.Drawing.Size(369, 22)
        MainMenuUnits.Text = "Division/Units "
        '
        'ToolStripMenuItem18
        '
        ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        ToolStripMenuItem18.Size = New System.Drawing.Size(146, 6)
        '
        'MenuBloodBankManagement
        '
        MenuBloodBankManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ToolStripMenuItem249, BloodDonorToolStripMenuItem, ToolStripMenuItem250, BloodDonationToolStripMenuItem, ToolStripMenuItem251})
        MenuBloodBankManagement.Name = "MenuBloodBankManagement"
        MenuBloodBankManagement.Size = New System.Drawing.Size(149, 22)
        MenuBloodBankManagement.Text = "Blood Bank"
        '
        'ToolStripMenuItem249
        '
        ToolStripMenuItem249.Name = "ToolStripMenuItem249"
        ToolStripMenuItem249.Size = New System.Drawing.Size(159, 6)
        '
        'BloodDonorToolStripMenuItem
        '
        BloodDonorToolStripMenuItem.Name = "BloodDonorToolStripMenuItem"
        BloodDonorToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        BloodDonorToolStripMenuItem.Text = "Blood Donor"
        '
        'ToolStripMenuItem250
        '
        ToolStripMenuItem250.Name = "ToolStripMenuItem250"
        ToolStripMenuItem250.Size = New System.Drawing.Size(159, 6)
        '
        'BloodDonationToolStripMenuItem
        '
        BloodDonationToolStripMenuItem.Name = "BloodDonationToolStripMenuItem"
        BloodDonationToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        BloodDonationToolStripMenuItem.Text = "Blood Collection"
        '
        'ToolStripMenuItem251
        '
        ToolStripMenuItem251.Name = "ToolStripMenuItem251"
        ToolStripMenuItem251.Size = New System.Drawing.Size(159, 6)
        '
        'ToolStripMenuItem246
        '
        ToolStripMenuItem246.Name = "ToolStripMenuItem246"
        ToolStripMenuItem246.Size = New System.Drawing.Size(146, 6)
        '
        'PhysiotherapyToolStripMenuItem
        '
        PhysiotherapyToolStripMenuItem.Name = "PhysiotherapyToolStripMenuItem"
        PhysiotherapyToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        PhysiotherapyToolStripMenuItem.Text = "Physiotherapy"
        '
        'ToolStripMenuItem247
        '
        ToolStripMenuItem247.Name = "ToolStripMenuItem247"
        ToolStripMenuItem247.Size = New System.Drawing.Size(146, 6)
        '
        'DentalToolStripMenuItem
        '
        DentalToolStripMenuItem.Name = "DentalToolStripMenuItem"
        DentalToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        DentalToolStripMenuItem.Text = "Dental"
        '
        'ToolStripMenuItem248
        '
        ToolStripMenuItem248.Name = "ToolStripMenuItem248"
        ToolStripMenuItem248.Size = New System.Drawing.Size(146, 6)
        '
        'ThyroidToolStripMenuItem
        '
        ThyroidToolStripMenuItem.Name = "ThyroidToolStripMenuItem"
        ThyroidToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        ThyroidToolStripMenuItem.Text = "Thyroid"
        '
        'ToolStripMenuItem591
        '
        ToolStripMenuItem591.Name = "ToolStripMenuItem591"
        ToolStripMenuItem591.Size = New System.Drawing.Size(146, 6)
        '
    End Sub

End Class
