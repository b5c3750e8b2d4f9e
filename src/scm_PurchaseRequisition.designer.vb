Partial Class scm_PurchaseRequisition
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ComboBoxRequisitionFrom = New System.Windows.Forms.ComboBox()
        Me.ButtonProductionScheduleNo = New System.Windows.Forms.Button()
        Me.TextBoxSearchProductionScheduleNo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonClearItems = New System.Windows.Forms.Button()
        Me.ButtonAddItems = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.SN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Requisition1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryCode1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderQuantity1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockQuantity1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderWeight1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockWeight1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderSize1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockSize1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonSearch1 = New System.Windows.Forms.Button()
        Me.TextBoxItemRequisitionNo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxProductionSchedule = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DateTimePickerRequiredDate = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.TextBoxItemCodeS = New System.Windows.Forms.TextBox()
        Me.TextBoxRequisitionApprovedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionApprovedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ButtonSearchSalesOrder = New System.Windows.Forms.Button()
        Me.ButtonSearchProductionNo = New System.Windows.Forms.Button()
        Me.ComboBoxRequisitionMode = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxSalesOrderNo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxProductionNo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionPreparedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionPreparedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxRequisitionType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelRemoveItem = New System.Windows.Forms.Label()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonStockStatus = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.TextBoxRequisitionNumber = New System.Windows.Forms.TextBox()
        Me.LabelRequisitionNumber = New System.Windows.Forms.Label()
        Me.ComboBoxRequisitionStatus = New System.Windows.Forms.ComboBox()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.TextBoxRequisitionNote = New System.Windows.Forms.TextBox()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionPreparedBy = New System.Windows.Forms.TextBox()
        Me.LabelPreparedBy = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DateTimePickerRequisitionDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelRequisitionDate = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.LabelApprovedBy = New System.Windows.Forms.Label()
        Me.LabelRequisitionStatus = New System.Windows.Forms.Label()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionApprovedBy = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Requisition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PR_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RemainQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NeedByDate = New AlnoLia.CalendarColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxRequisitionFrom
        '
        Me.ComboBoxRequisitionFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxRequisitionFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxRequisitionFrom.FormattingEnabled = True
        Me.ComboBoxRequisitionFrom.Items.AddRange(New Object() {"Central", "Warehouse 2", "Warehouse 3"})
        Me.ComboBoxRequisitionFrom.Location = New System.Drawing.Point(565, 19)
        Me.ComboBoxRequisitionFrom.Name = "ComboBoxRequisitionFrom"
        Me.ComboBoxRequisitionFrom.Size = New System.Drawing.Size(135, 21)
        Me.ComboBoxRequisitionFrom.Sorted = True
        Me.ComboBoxRequisitionFrom.TabIndex = 1015
        '
        'ButtonProductionScheduleNo
        '
        Me.ButtonProductionScheduleNo.Location = New System.Drawing.Point(402, 18)
        Me.ButtonProductionScheduleNo.Name = "ButtonProductionScheduleNo"
        Me.ButtonProductionScheduleNo.Size = New System.Drawing.Size(50, 22)
        Me.ButtonProductionScheduleNo.TabIndex = 1023
        Me.ButtonProductionScheduleNo.Text = "Search"
        Me.ButtonProductionScheduleNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonProductionScheduleNo.UseVisualStyleBackColor = True
        '
        'TextBoxSearchProductionScheduleNo
        '
        Me.TextBoxSearchProductionScheduleNo.BackColor = System.Drawing.Color.White
        Me.TextBoxSearchProductionScheduleNo.Location = New System.Drawing.Point(271, 19)
        Me.TextBoxSearchProductionScheduleNo.Name = "TextBoxSearchProductionScheduleNo"
        Me.TextBoxSearchProductionScheduleNo.Size = New System.Drawing.Size(128, 20)
        Me.TextBoxSearchProductionScheduleNo.TabIndex = 1021
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(188, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 1022
        Me.Label11.Text = "Schedule No"
        '
        'ButtonClearItems
        '
        Me.ButtonClearItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearItems.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.ButtonClearItems.Location = New System.Drawing.Point(969, 247)
        Me.ButtonClearItems.Name = "ButtonClearItems"
        Me.ButtonClearItems.Size = New System.Drawing.Size(108, 26)
        Me.ButtonClearItems.TabIndex = 1020
        Me.ButtonClearItems.Text = "Clear Items"
        Me.ButtonClearItems.UseVisualStyleBackColor = False
        '
        'ButtonAddItems
        '
        Me.ButtonAddItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddItems.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.ButtonAddItems.Location = New System.Drawing.Point(1077, 247)
        Me.ButtonAddItems.Name = "ButtonAddItems"
        Me.ButtonAddItems.Size = New System.Drawing.Size(108, 26)
        Me.ButtonAddItems.TabIndex = 1019
        Me.ButtonAddItems.Text = "Add Items"
        Me.ButtonAddItems.UseVisualStyleBackColor = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowDrop = True
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN1, Me.Requisition1, Me.InventoryCode1, Me.ProductCodeSearch1, Me.ItemName1, Me.ItemCategory1, Me.ItemThickness1, Me.OrderQuantity1, Me.StockQuantity1, Me.OrderWeight1, Me.StockWeight1, Me.OrderSize1, Me.StockSize1})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(5, 139)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 51
        Me.DataGridView2.Size = New System.Drawing.Size(1181, 108)
        Me.DataGridView2.TabIndex = 1018
        '
        'SN1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN1.DefaultCellStyle = DataGridViewCellStyle1
        Me.SN1.HeaderText = "SN"
        Me.SN1.MinimumWidth = 6
        Me.SN1.Name = "SN1"
        Me.SN1.ReadOnly = True
        Me.SN1.Width = 30
        '
        'Requisition1
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Requisition1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Requisition1.HeaderText = "Requisition"
        Me.Requisition1.Name = "Requisition1"
        Me.Requisition1.ReadOnly = True
        Me.Requisition1.Width = 200
        '
        'InventoryCode1
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InventoryCode1.DefaultCellStyle = DataGridViewCellStyle3
        Me.InventoryCode1.HeaderText = "Code"
        Me.InventoryCode1.MinimumWidth = 6
        Me.InventoryCode1.Name = "InventoryCode1"
        Me.InventoryCode1.ReadOnly = True
        '
        'ProductCodeSearch1
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch1.DefaultCellStyle = DataGridViewCellStyle4
        Me.ProductCodeSearch1.HeaderText = "Search"
        Me.ProductCodeSearch1.MinimumWidth = 6
        Me.ProductCodeSearch1.Name = "ProductCodeSearch1"
        '
        'ItemName1
        '
        Me.ItemName1.HeaderText = "Item Name"
        Me.ItemName1.MinimumWidth = 6
        Me.ItemName1.Name = "ItemName1"
        Me.ItemName1.Width = 200
        '
        'ItemCategory1
        '
        Me.ItemCategory1.HeaderText = "Category"
        Me.ItemCategory1.MinimumWidth = 6
        Me.ItemCategory1.Name = "ItemCategory1"
        Me.ItemCategory1.Width = 125
        '
        'ItemThickness1
        '
        Me.ItemThickness1.HeaderText = "Thickness"
        Me.ItemThickness1.MinimumWidth = 6
        Me.ItemThickness1.Name = "ItemThickness1"
        Me.ItemThickness1.Width = 125
        '
        'OrderQuantity1
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderQuantity1.DefaultCellStyle = DataGridViewCellStyle5
        Me.OrderQuantity1.HeaderText = "Qty"
        Me.OrderQuantity1.MinimumWidth = 6
        Me.OrderQuantity1.Name = "OrderQuantity1"
        '
        'StockQuantity1
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockQuantity1.DefaultCellStyle = DataGridViewCellStyle6
        Me.StockQuantity1.HeaderText = "Stock Qty"
        Me.StockQuantity1.MinimumWidth = 6
        Me.StockQuantity1.Name = "StockQuantity1"
        Me.StockQuantity1.ReadOnly = True
        '
        'OrderWeight1
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderWeight1.DefaultCellStyle = DataGridViewCellStyle7
        Me.OrderWeight1.HeaderText = "Weight"
        Me.OrderWeight1.MinimumWidth = 6
        Me.OrderWeight1.Name = "OrderWeight1"
        '
        'StockWeight1
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockWeight1.DefaultCellStyle = DataGridViewCellStyle8
        Me.StockWeight1.HeaderText = "Stock Wt."
        Me.StockWeight1.MinimumWidth = 6
        Me.StockWeight1.Name = "StockWeight1"
        Me.StockWeight1.ReadOnly = True
        '
        'OrderSize1
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderSize1.DefaultCellStyle = DataGridViewCellStyle9
        Me.OrderSize1.HeaderText = "Size"
        Me.OrderSize1.MinimumWidth = 6
        Me.OrderSize1.Name = "OrderSize1"
        '
        'StockSize1
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockSize1.DefaultCellStyle = DataGridViewCellStyle10
        Me.StockSize1.HeaderText = "Stock Size"
        Me.StockSize1.MinimumWidth = 6
        Me.StockSize1.Name = "StockSize1"
        Me.StockSize1.ReadOnly = True
        '
        'ButtonSearch1
        '
        Me.ButtonSearch1.Location = New System.Drawing.Point(917, 18)
        Me.ButtonSearch1.Name = "ButtonSearch1"
        Me.ButtonSearch1.Size = New System.Drawing.Size(50, 22)
        Me.ButtonSearch1.TabIndex = 1017
        Me.ButtonSearch1.Text = "Search"
        Me.ButtonSearch1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch1.UseVisualStyleBackColor = True
        '
        'TextBoxItemRequisitionNo
        '
        Me.TextBoxItemRequisitionNo.BackColor = System.Drawing.Color.White
        Me.TextBoxItemRequisitionNo.Location = New System.Drawing.Point(786, 19)
        Me.TextBoxItemRequisitionNo.Name = "TextBoxItemRequisitionNo"
        Me.TextBoxItemRequisitionNo.Size = New System.Drawing.Size(128, 20)
        Me.TextBoxItemRequisitionNo.TabIndex = 1016
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(239, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 13)
        Me.Label15.TabIndex = 1030
        Me.Label15.Text = "Production Schedule"
        '
        'TextBoxProductionSchedule
        '
        Me.TextBoxProductionSchedule.Location = New System.Drawing.Point(348, 84)
        Me.TextBoxProductionSchedule.Name = "TextBoxProductionSchedule"
        Me.TextBoxProductionSchedule.Size = New System.Drawing.Size(124, 20)
        Me.TextBoxProductionSchedule.TabIndex = 1029
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(703, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 13)
        Me.Label14.TabIndex = 1028
        Me.Label14.Text = "Requisition No."
        '
        'DateTimePickerRequiredDate
        '
        Me.DateTimePickerRequiredDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerRequiredDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerRequiredDate.Location = New System.Drawing.Point(95, 108)
        Me.DateTimePickerRequiredDate.Name = "DateTimePickerRequiredDate"
        Me.DateTimePickerRequiredDate.Size = New System.Drawing.Size(135, 20)
        Me.DateTimePickerRequiredDate.TabIndex = 1026
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 13)
        Me.Label13.TabIndex = 1027
        Me.Label13.Text = "Required Date"
        '
        'ComboBoxDepartment
        '
        Me.ComboBoxDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepartment.FormattingEnabled = True
        Me.ComboBoxDepartment.Items.AddRange(New Object() {"Department 1", "Department 2", "Department 3"})
        Me.ComboBoxDepartment.Location = New System.Drawing.Point(95, 84)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.ComboBoxDepartment.Size = New System.Drawing.Size(135, 21)
        Me.ComboBoxDepartment.Sorted = True
        Me.ComboBoxDepartment.TabIndex = 1025
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 13)
        Me.Label12.TabIndex = 1024
        Me.Label12.Text = "Department"
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(99, 256)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 1014
        Me.LabelItem.Text = "Item Code:"
        '
        'TextBoxItemCodeS
        '
        Me.TextBoxItemCodeS.AcceptsReturn = True
        Me.TextBoxItemCodeS.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCodeS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCodeS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxItemCodeS.Location = New System.Drawing.Point(187, 252)
        Me.TextBoxItemCodeS.MaxLength = 100
        Me.TextBoxItemCodeS.Name = "TextBoxItemCodeS"
        Me.TextBoxItemCodeS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCodeS.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxItemCodeS.TabIndex = 1013
        Me.TextBoxItemCodeS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxRequisitionApprovedByDepartment
        '
        Me.TextBoxRequisitionApprovedByDepartment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRequisitionApprovedByDepartment.Enabled = False
        Me.TextBoxRequisitionApprovedByDepartment.Location = New System.Drawing.Point(988, 508)
        Me.TextBoxRequisitionApprovedByDepartment.Name = "TextBoxRequisitionApprovedByDepartment"
        Me.TextBoxRequisitionApprovedByDepartment.Size = New System.Drawing.Size(198, 20)
        Me.TextBoxRequisitionApprovedByDepartment.TabIndex = 1011
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(920, 512)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 1012
        Me.Label9.Text = "Department"
        '
        'TextBoxRequisitionApprovedByDesignation
        '
        Me.TextBoxRequisitionApprovedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRequisitionApprovedByDesignation.Enabled = False
        Me.TextBoxRequisitionApprovedByDesignation.Location = New System.Drawing.Point(761, 508)
        Me.TextBoxRequisitionApprovedByDesignation.Name = "TextBoxRequisitionApprovedByDesignation"
        Me.TextBoxRequisitionApprovedByDesignation.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxRequisitionApprovedByDesignation.TabIndex = 1009
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(697, 512)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 1010
        Me.Label10.Text = "Designation"
        '
        'ButtonSearchSalesOrder
        '
        Me.ButtonSearchSalesOrder.Location = New System.Drawing.Point(679, 83)
        Me.ButtonSearchSalesOrder.Name = "ButtonSearchSalesOrder"
        Me.ButtonSearchSalesOrder.Size = New System.Drawing.Size(50, 22)
        Me.ButtonSearchSalesOrder.TabIndex = 1008
        Me.ButtonSearchSalesOrder.Text = "Search"
        Me.ButtonSearchSalesOrder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearchSalesOrder.UseVisualStyleBackColor = True
        Me.ButtonSearchSalesOrder.Visible = False
        '
        'ButtonSearchProductionNo
        '
        Me.ButtonSearchProductionNo.Location = New System.Drawing.Point(679, 60)
        Me.ButtonSearchProductionNo.Name = "ButtonSearchProductionNo"
        Me.ButtonSearchProductionNo.Size = New System.Drawing.Size(50, 22)
        Me.ButtonSearchProductionNo.TabIndex = 1007
        Me.ButtonSearchProductionNo.Text = "Search"
        Me.ButtonSearchProductionNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearchProductionNo.UseVisualStyleBackColor = True
        Me.ButtonSearchProductionNo.Visible = False
        '
        'ComboBoxRequisitionMode
        '
        Me.ComboBoxRequisitionMode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxRequisitionMode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxRequisitionMode.FormattingEnabled = True
        Me.ComboBoxRequisitionMode.Items.AddRange(New Object() {"Cash", "Credit"})
        Me.ComboBoxRequisitionMode.Location = New System.Drawing.Point(348, 61)
        Me.ComboBoxRequisitionMode.Name = "ComboBoxRequisitionMode"
        Me.ComboBoxRequisitionMode.Size = New System.Drawing.Size(124, 21)
        Me.ComboBoxRequisitionMode.Sorted = True
        Me.ComboBoxRequisitionMode.TabIndex = 1006
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(239, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 1005
        Me.Label8.Text = "Requisition Mode"
        '
        'TextBoxSalesOrderNo
        '
        Me.TextBoxSalesOrderNo.Location = New System.Drawing.Point(567, 84)
        Me.TextBoxSalesOrderNo.Name = "TextBoxSalesOrderNo"
        Me.TextBoxSalesOrderNo.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxSalesOrderNo.TabIndex = 1003
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(483, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 1004
        Me.Label7.Text = "Sales Order No."
        '
        'TextBoxProductionNo
        '
        Me.TextBoxProductionNo.Location = New System.Drawing.Point(567, 61)
        Me.TextBoxProductionNo.Name = "TextBoxProductionNo"
        Me.TextBoxProductionNo.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxProductionNo.TabIndex = 1001
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(483, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 1002
        Me.Label6.Text = "Production No."
        '
        'TextBoxRequisitionPreparedByDepartment
        '
        Me.TextBoxRequisitionPreparedByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRequisitionPreparedByDepartment.Enabled = False
        Me.TextBoxRequisitionPreparedByDepartment.Location = New System.Drawing.Point(14, 299)
        Me.TextBoxRequisitionPreparedByDepartment.Name = "TextBoxRequisitionPreparedByDepartment"
        Me.TextBoxRequisitionPreparedByDepartment.Size = New System.Drawing.Size(189, 20)
        Me.TextBoxRequisitionPreparedByDepartment.TabIndex = 999
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 283)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 1000
        Me.Label5.Text = "Department"
        '
        'TextBoxRequisitionPreparedByDesignation
        '
        Me.TextBoxRequisitionPreparedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRequisitionPreparedByDesignation.Enabled = False
        Me.TextBoxRequisitionPreparedByDesignation.Location = New System.Drawing.Point(14, 260)
        Me.TextBoxRequisitionPreparedByDesignation.Name = "TextBoxRequisitionPreparedByDesignation"
        Me.TextBoxRequisitionPreparedByDesignation.Size = New System.Drawing.Size(189, 20)
        Me.TextBoxRequisitionPreparedByDesignation.TabIndex = 997
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 244)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 998
        Me.Label4.Text = "Designation"
        '
        'ComboBoxRequisitionType
        '
        Me.ComboBoxRequisitionType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxRequisitionType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxRequisitionType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxRequisitionType.FormattingEnabled = True
        Me.ComboBoxRequisitionType.Items.AddRange(New Object() {"Normal", "Urgent"})
        Me.ComboBoxRequisitionType.Location = New System.Drawing.Point(96, 508)
        Me.ComboBoxRequisitionType.Name = "ComboBoxRequisitionType"
        Me.ComboBoxRequisitionType.Size = New System.Drawing.Size(113, 21)
        Me.ComboBoxRequisitionType.Sorted = True
        Me.ComboBoxRequisitionType.TabIndex = 995
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 512)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 996
        Me.Label3.Text = "Requisition Type"
        '
        'LabelRemoveItem
        '
        Me.LabelRemoveItem.AutoSize = True
        Me.LabelRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRemoveItem.Location = New System.Drawing.Point(5, 256)
        Me.LabelRemoveItem.Name = "LabelRemoveItem"
        Me.LabelRemoveItem.Size = New System.Drawing.Size(81, 13)
        Me.LabelRemoveItem.TabIndex = 994
        Me.LabelRemoveItem.Text = "Remove Item"
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdate.Location = New System.Drawing.Point(896, 546)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(130, 38)
        Me.ButtonUpdate.TabIndex = 993
        Me.ButtonUpdate.Text = "&Update Requisition"
        Me.ButtonUpdate.UseVisualStyleBackColor = True
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(85, 70)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(112, 20)
        Me.DateTimePickerDateTo.TabIndex = 991
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 992
        Me.Label2.Text = "Date To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(85, 47)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(112, 20)
        Me.DateTimePickerDateFrom.TabIndex = 989
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 990
        Me.Label1.Text = "Date From"
        '
        'ButtonStockStatus
        '
        Me.ButtonStockStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonStockStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStockStatus.ForeColor = System.Drawing.Color.Green
        Me.ButtonStockStatus.Location = New System.Drawing.Point(37, 156)
        Me.ButtonStockStatus.Name = "ButtonStockStatus"
        Me.ButtonStockStatus.Size = New System.Drawing.Size(155, 31)
        Me.ButtonStockStatus.TabIndex = 988
        Me.ButtonStockStatus.Text = "Stock Status"
        Me.ButtonStockStatus.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClear.Location = New System.Drawing.Point(14, 11)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(185, 30)
        Me.ButtonClear.TabIndex = 987
        Me.ButtonClear.Text = "&Clear All"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSearch.Location = New System.Drawing.Point(151, 124)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(52, 22)
        Me.ButtonSearch.TabIndex = 986
        Me.ButtonSearch.Text = "Search"
        Me.ButtonSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'TextBoxRequisitionNumber
        '
        Me.TextBoxRequisitionNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRequisitionNumber.BackColor = System.Drawing.Color.White
        Me.TextBoxRequisitionNumber.Location = New System.Drawing.Point(17, 125)
        Me.TextBoxRequisitionNumber.Name = "TextBoxRequisitionNumber"
        Me.TextBoxRequisitionNumber.Size = New System.Drawing.Size(131, 20)
        Me.TextBoxRequisitionNumber.TabIndex = 984
        '
        'LabelRequisitionNumber
        '
        Me.LabelRequisitionNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRequisitionNumber.AutoSize = True
        Me.LabelRequisitionNumber.Location = New System.Drawing.Point(14, 106)
        Me.LabelRequisitionNumber.Name = "LabelRequisitionNumber"
        Me.LabelRequisitionNumber.Size = New System.Drawing.Size(127, 13)
        Me.LabelRequisitionNumber.TabIndex = 985
        Me.LabelRequisitionNumber.Text = "Purchase Requisition No."
        '
        'ComboBoxRequisitionStatus
        '
        Me.ComboBoxRequisitionStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxRequisitionStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxRequisitionStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxRequisitionStatus.Enabled = False
        Me.ComboBoxRequisitionStatus.FormattingEnabled = True
        Me.ComboBoxRequisitionStatus.Items.AddRange(New Object() {"Approved", "Canceld", "Not Approved", "Pending"})
        Me.ComboBoxRequisitionStatus.Location = New System.Drawing.Point(309, 508)
        Me.ComboBoxRequisitionStatus.Name = "ComboBoxRequisitionStatus"
        Me.ComboBoxRequisitionStatus.Size = New System.Drawing.Size(145, 21)
        Me.ComboBoxRequisitionStatus.Sorted = True
        Me.ComboBoxRequisitionStatus.TabIndex = 982
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(66, 498)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(114, 38)
        Me.ButtonPrintPreview.TabIndex = 981
        Me.ButtonPrintPreview.Text = "&Print Preview"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'TextBoxRequisitionNote
        '
        Me.TextBoxRequisitionNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRequisitionNote.Location = New System.Drawing.Point(14, 344)
        Me.TextBoxRequisitionNote.Multiline = True
        Me.TextBoxRequisitionNote.Name = "TextBoxRequisitionNote"
        Me.TextBoxRequisitionNote.Size = New System.Drawing.Size(189, 108)
        Me.TextBoxRequisitionNote.TabIndex = 975
        '
        'LabelNote
        '
        Me.LabelNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNote.AutoSize = True
        Me.LabelNote.Location = New System.Drawing.Point(14, 328)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(30, 13)
        Me.LabelNote.TabIndex = 980
        Me.LabelNote.Text = "Note"
        '
        'TextBoxRequisitionPreparedBy
        '
        Me.TextBoxRequisitionPreparedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRequisitionPreparedBy.Enabled = False
        Me.TextBoxRequisitionPreparedBy.Location = New System.Drawing.Point(14, 221)
        Me.TextBoxRequisitionPreparedBy.Name = "TextBoxRequisitionPreparedBy"
        Me.TextBoxRequisitionPreparedBy.Size = New System.Drawing.Size(189, 20)
        Me.TextBoxRequisitionPreparedBy.TabIndex = 974
        '
        'LabelPreparedBy
        '
        Me.LabelPreparedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPreparedBy.AutoSize = True
        Me.LabelPreparedBy.Location = New System.Drawing.Point(14, 205)
        Me.LabelPreparedBy.Name = "LabelPreparedBy"
        Me.LabelPreparedBy.Size = New System.Drawing.Size(65, 13)
        Me.LabelPreparedBy.TabIndex = 979
        Me.LabelPreparedBy.Text = "Prepared By"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.Navy
        Me.ButtonSave.Location = New System.Drawing.Point(1028, 546)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(155, 38)
        Me.ButtonSave.TabIndex = 976
        Me.ButtonSave.Text = "&Save New Requisition"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'DateTimePickerRequisitionDate
        '
        Me.DateTimePickerRequisitionDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerRequisitionDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerRequisitionDate.Location = New System.Drawing.Point(95, 61)
        Me.DateTimePickerRequisitionDate.Name = "DateTimePickerRequisitionDate"
        Me.DateTimePickerRequisitionDate.Size = New System.Drawing.Size(135, 20)
        Me.DateTimePickerRequisitionDate.TabIndex = 971
        '
        'LabelRequisitionDate
        '
        Me.LabelRequisitionDate.AutoSize = True
        Me.LabelRequisitionDate.Location = New System.Drawing.Point(5, 65)
        Me.LabelRequisitionDate.Name = "LabelRequisitionDate"
        Me.LabelRequisitionDate.Size = New System.Drawing.Size(85, 13)
        Me.LabelRequisitionDate.TabIndex = 978
        Me.LabelRequisitionDate.Text = "Requisition Date"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.Requisition, Me.InventoryCode, Me.ProductCodeSearch, Me.ItemName, Me.ItemCategory, Me.ItemThickness, Me.OrderQuantity, Me.StockQuantity, Me.PR_Qty, Me.RemainQty, Me.UnitPrice, Me.LastPRate, Me.NeedByDate, Me.Remarks, Me.OrderWeight, Me.StockWeight, Me.OrderSize, Me.StockSize})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(5, 273)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(1181, 229)
        Me.DataGridView1.TabIndex = 977
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(8, 304)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 972
        Me.ComboBoxProductName.Visible = False
        '
        'LabelApprovedBy
        '
        Me.LabelApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelApprovedBy.AutoSize = True
        Me.LabelApprovedBy.Location = New System.Drawing.Point(459, 512)
        Me.LabelApprovedBy.Name = "LabelApprovedBy"
        Me.LabelApprovedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelApprovedBy.TabIndex = 969
        Me.LabelApprovedBy.Text = "Approved By"
        '
        'LabelRequisitionStatus
        '
        Me.LabelRequisitionStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRequisitionStatus.AutoSize = True
        Me.LabelRequisitionStatus.Location = New System.Drawing.Point(213, 512)
        Me.LabelRequisitionStatus.Name = "LabelRequisitionStatus"
        Me.LabelRequisitionStatus.Size = New System.Drawing.Size(92, 13)
        Me.LabelRequisitionStatus.TabIndex = 983
        Me.LabelRequisitionStatus.Text = "Requisition Status"
        '
        'LabelSupplier
        '
        Me.LabelSupplier.AutoSize = True
        Me.LabelSupplier.Location = New System.Drawing.Point(475, 23)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.Size = New System.Drawing.Size(85, 13)
        Me.LabelSupplier.TabIndex = 973
        Me.LabelSupplier.Text = "Requisition From"
        '
        'TextBoxRequisitionApprovedBy
        '
        Me.TextBoxRequisitionApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRequisitionApprovedBy.Enabled = False
        Me.TextBoxRequisitionApprovedBy.Location = New System.Drawing.Point(530, 508)
        Me.TextBoxRequisitionApprovedBy.Name = "TextBoxRequisitionApprovedBy"
        Me.TextBoxRequisitionApprovedBy.Size = New System.Drawing.Size(164, 20)
        Me.TextBoxRequisitionApprovedBy.TabIndex = 970
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.GroupBox1.Controls.Add(Me.DTPFrom)
        Me.GroupBox1.Controls.Add(Me.ComboBoxRequisitionFrom)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.ButtonProductionScheduleNo)
        Me.GroupBox1.Controls.Add(Me.TextBoxSearchProductionScheduleNo)
        Me.GroupBox1.Controls.Add(Me.DTPTo)
        Me.GroupBox1.Controls.Add(Me.ButtonSearch1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemRequisitionNo)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.LabelSupplier)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1394, 52)
        Me.GroupBox1.TabIndex = 1031
        Me.GroupBox1.TabStop = False
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(82, 9)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(95, 20)
        Me.DTPFrom.TabIndex = 990
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(4, 13)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 13)
        Me.Label35.TabIndex = 991
        Me.Label35.Text = "Date From"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(82, 29)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(95, 20)
        Me.DTPTo.TabIndex = 992
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(4, 33)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(46, 13)
        Me.Label36.TabIndex = 993
        Me.Label36.Text = "Date To"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.GroupBox3.Controls.Add(Me.ButtonClear)
        Me.GroupBox3.Controls.Add(Me.LabelPreparedBy)
        Me.GroupBox3.Controls.Add(Me.TextBoxRequisitionPreparedBy)
        Me.GroupBox3.Controls.Add(Me.LabelNote)
        Me.GroupBox3.Controls.Add(Me.TextBoxRequisitionNote)
        Me.GroupBox3.Controls.Add(Me.ButtonPrintPreview)
        Me.GroupBox3.Controls.Add(Me.LabelRequisitionNumber)
        Me.GroupBox3.Controls.Add(Me.TextBoxRequisitionNumber)
        Me.GroupBox3.Controls.Add(Me.ButtonSearch)
        Me.GroupBox3.Controls.Add(Me.ButtonStockStatus)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TextBoxRequisitionPreparedByDesignation)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TextBoxRequisitionPreparedByDepartment)
        Me.GroupBox3.Location = New System.Drawing.Point(1187, 48)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 543)
        Me.GroupBox3.TabIndex = 1032
        Me.GroupBox3.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn11.HeaderText = "Order Size"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn12.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn13.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn14.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 30
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn15.HeaderText = "Requisition"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 200
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn16.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn17.HeaderText = "Search"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Item Name"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 200
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Thickness"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 125
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn21.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn22.HeaderText = "Stock Qty"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn23.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn24.HeaderText = "Stock Wt."
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn25.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn26.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'SN
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle34
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        '
        'Requisition
        '
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Requisition.DefaultCellStyle = DataGridViewCellStyle35
        Me.Requisition.HeaderText = "Requisition"
        Me.Requisition.Name = "Requisition"
        Me.Requisition.ReadOnly = True
        Me.Requisition.Width = 200
        '
        'InventoryCode
        '
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InventoryCode.DefaultCellStyle = DataGridViewCellStyle36
        Me.InventoryCode.HeaderText = "Code"
        Me.InventoryCode.MinimumWidth = 6
        Me.InventoryCode.Name = "InventoryCode"
        Me.InventoryCode.ReadOnly = True
        '
        'ProductCodeSearch
        '
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle37
        Me.ProductCodeSearch.HeaderText = "Search"
        Me.ProductCodeSearch.MinimumWidth = 6
        Me.ProductCodeSearch.Name = "ProductCodeSearch"
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "Item Name"
        Me.ItemName.MinimumWidth = 6
        Me.ItemName.Name = "ItemName"
        Me.ItemName.Width = 200
        '
        'ItemCategory
        '
        Me.ItemCategory.HeaderText = "Category"
        Me.ItemCategory.MinimumWidth = 6
        Me.ItemCategory.Name = "ItemCategory"
        Me.ItemCategory.Width = 125
        '
        'ItemThickness
        '
        Me.ItemThickness.HeaderText = "Thickness"
        Me.ItemThickness.MinimumWidth = 6
        Me.ItemThickness.Name = "ItemThickness"
        Me.ItemThickness.Width = 125
        '
        'OrderQuantity
        '
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderQuantity.DefaultCellStyle = DataGridViewCellStyle38
        Me.OrderQuantity.HeaderText = "Qty"
        Me.OrderQuantity.MinimumWidth = 6
        Me.OrderQuantity.Name = "OrderQuantity"
        '
        'StockQuantity
        '
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockQuantity.DefaultCellStyle = DataGridViewCellStyle39
        Me.StockQuantity.HeaderText = "Stock Qty"
        Me.StockQuantity.MinimumWidth = 6
        Me.StockQuantity.Name = "StockQuantity"
        Me.StockQuantity.ReadOnly = True
        '
        'PR_Qty
        '
        Me.PR_Qty.HeaderText = "PR Qty."
        Me.PR_Qty.Name = "PR_Qty"
        '
        'RemainQty
        '
        Me.RemainQty.HeaderText = "Remain"
        Me.RemainQty.Name = "RemainQty"
        '
        'UnitPrice
        '
        Me.UnitPrice.HeaderText = "Unit Price"
        Me.UnitPrice.Name = "UnitPrice"
        '
        'LastPRate
        '
        Me.LastPRate.HeaderText = "Last P.Rate"
        Me.LastPRate.Name = "LastPRate"
        '
        'NeedByDate
        '
        DataGridViewCellStyle40.Format = "dd/MM/yyyy"
        Me.NeedByDate.DefaultCellStyle = DataGridViewCellStyle40
        Me.NeedByDate.HeaderText = "Need By Date"
        Me.NeedByDate.Name = "NeedByDate"
        Me.NeedByDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NeedByDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.NeedByDate.Width = 120
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Width = 120
        '
        'OrderWeight
        '
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderWeight.DefaultCellStyle = DataGridViewCellStyle41
        Me.OrderWeight.HeaderText = "Weight"
        Me.OrderWeight.MinimumWidth = 6
        Me.OrderWeight.Name = "OrderWeight"
        '
        'StockWeight
        '
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockWeight.DefaultCellStyle = DataGridViewCellStyle42
        Me.StockWeight.HeaderText = "Stock Wt."
        Me.StockWeight.MinimumWidth = 6
        Me.StockWeight.Name = "StockWeight"
        Me.StockWeight.ReadOnly = True
        '
        'OrderSize
        '
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderSize.DefaultCellStyle = DataGridViewCellStyle43
        Me.OrderSize.HeaderText = "Size"
        Me.OrderSize.MinimumWidth = 6
        Me.OrderSize.Name = "OrderSize"
        '
        'StockSize
        '
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockSize.DefaultCellStyle = DataGridViewCellStyle44
        Me.StockSize.HeaderText = "Stock Size"
        Me.StockSize.MinimumWidth = 6
        Me.StockSize.Name = "StockSize"
        Me.StockSize.ReadOnly = True
        '
        'scm_PurchaseRequisition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1398, 590)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonClearItems)
        Me.Controls.Add(Me.ButtonAddItems)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBoxProductionSchedule)
        Me.Controls.Add(Me.DateTimePickerRequiredDate)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ComboBoxDepartment)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.TextBoxItemCodeS)
        Me.Controls.Add(Me.TextBoxRequisitionApprovedByDepartment)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxRequisitionApprovedByDesignation)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ButtonSearchSalesOrder)
        Me.Controls.Add(Me.ButtonSearchProductionNo)
        Me.Controls.Add(Me.ComboBoxRequisitionMode)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxSalesOrderNo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxProductionNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ComboBoxRequisitionType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelRemoveItem)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ComboBoxRequisitionStatus)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.DateTimePickerRequisitionDate)
        Me.Controls.Add(Me.LabelRequisitionDate)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.LabelApprovedBy)
        Me.Controls.Add(Me.LabelRequisitionStatus)
        Me.Controls.Add(Me.TextBoxRequisitionApprovedBy)
        Me.Name = "scm_PurchaseRequisition"
        Me.Text = "scm_PurchaseRequisition"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
