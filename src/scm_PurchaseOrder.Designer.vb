Partial Class scm_PurchaseOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ButtonSearch1 = New System.Windows.Forms.Button()
        Me.TextBoxSupplierSelectionNo = New System.Windows.Forms.TextBox()
        Me.ComboBoxPurchaseOrderFrom = New System.Windows.Forms.ComboBox()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.TextBoxPurchaseOrderApprovedBy = New System.Windows.Forms.TextBox()
        Me.LabelApprovedBy = New System.Windows.Forms.Label()
        Me.LabelRequisitionStatus = New System.Windows.Forms.Label()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        Me.ButtonClearItems = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.SN1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Selection1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryCode1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderQuantity1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockQuantity1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastPRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PR_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NeedByDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderWeight1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockWeight1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderSize1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockSize1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonAddItems = New System.Windows.Forms.Button()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.TextBoxItemCodeS = New System.Windows.Forms.TextBox()
        Me.TextBoxPurchaseOrderApprovedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxPurchaseOrderApprovedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ButtonSearchSalesOrder = New System.Windows.Forms.Button()
        Me.ButtonSearchProductionNo = New System.Windows.Forms.Button()
        Me.ComboBoxPurchaseOrderMode = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxSalesOrderNo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxProductionNo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxPurchaseOrderPreparedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxPurchaseOrderPreparedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxPurchaseOrderType = New System.Windows.Forms.ComboBox()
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
        Me.TextBoxPurchaseOrderNumber = New System.Windows.Forms.TextBox()
        Me.LabelPurchaseOrderNumber = New System.Windows.Forms.Label()
        Me.ComboBoxPurchaseOrderStatus = New System.Windows.Forms.ComboBox()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.TextBoxPurchaseOrderNote = New System.Windows.Forms.TextBox()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.TextBoxPurchaseOrderPreparedBy = New System.Windows.Forms.TextBox()
        Me.LabelPreparedBy = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DateTimePickerPurchaseOrderDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelRequisitionDate = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Selection = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastPurchaseRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeliveryDate = New AlnoLia.CalendarColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemUnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemTotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxSupplier = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxSupplierContact = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ButtonSendMail = New System.Windows.Forms.Button()
        Me.GroupBoxEmail = New System.Windows.Forms.GroupBox()
        Me.ButtonSaveEmailSetting = New System.Windows.Forms.Button()
        Me.CheckBoxFileAttach = New System.Windows.Forms.CheckBox()
        Me.TextBoxEmailMessage = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxEmailSubject = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxEmailTo = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxItemPrice = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxShippingCost = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxVAT = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxOtherCost = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxDiscount = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxTotalPrice = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxNetPrice = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonPOStatus = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxTermsAndConditions = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxContactPerson = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DateTimePickerDueDate = New System.Windows.Forms.DateTimePicker()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBoxCreditType = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBoxPurchaseType = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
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
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEmail.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonSearch1
        '
        Me.ButtonSearch1.Location = New System.Drawing.Point(562, 30)
        Me.ButtonSearch1.Name = "ButtonSearch1"
        Me.ButtonSearch1.Size = New System.Drawing.Size(52, 22)
        Me.ButtonSearch1.TabIndex = 1007
        Me.ButtonSearch1.Text = "Search"
        Me.ButtonSearch1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch1.UseVisualStyleBackColor = True
        '
        'TextBoxSupplierSelectionNo
        '
        Me.TextBoxSupplierSelectionNo.Location = New System.Drawing.Point(436, 31)
        Me.TextBoxSupplierSelectionNo.Name = "TextBoxSupplierSelectionNo"
        Me.TextBoxSupplierSelectionNo.Size = New System.Drawing.Size(124, 20)
        Me.TextBoxSupplierSelectionNo.TabIndex = 1006
        '
        'ComboBoxPurchaseOrderFrom
        '
        Me.ComboBoxPurchaseOrderFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPurchaseOrderFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPurchaseOrderFrom.FormattingEnabled = True
        Me.ComboBoxPurchaseOrderFrom.Items.AddRange(New Object() {"Central", "Warehouse 2", "Warehouse 3"})
        Me.ComboBoxPurchaseOrderFrom.Location = New System.Drawing.Point(282, 30)
        Me.ComboBoxPurchaseOrderFrom.Name = "ComboBoxPurchaseOrderFrom"
        Me.ComboBoxPurchaseOrderFrom.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxPurchaseOrderFrom.Sorted = True
        Me.ComboBoxPurchaseOrderFrom.TabIndex = 1005
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(8, 282)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 962
        Me.ComboBoxProductName.Visible = False
        '
        'TextBoxPurchaseOrderApprovedBy
        '
        Me.TextBoxPurchaseOrderApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPurchaseOrderApprovedBy.Enabled = False
        Me.TextBoxPurchaseOrderApprovedBy.Location = New System.Drawing.Point(84, 448)
        Me.TextBoxPurchaseOrderApprovedBy.Name = "TextBoxPurchaseOrderApprovedBy"
        Me.TextBoxPurchaseOrderApprovedBy.Size = New System.Drawing.Size(193, 20)
        Me.TextBoxPurchaseOrderApprovedBy.TabIndex = 960
        '
        'LabelApprovedBy
        '
        Me.LabelApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelApprovedBy.AutoSize = True
        Me.LabelApprovedBy.Location = New System.Drawing.Point(13, 452)
        Me.LabelApprovedBy.Name = "LabelApprovedBy"
        Me.LabelApprovedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelApprovedBy.TabIndex = 959
        Me.LabelApprovedBy.Text = "Approved By"
        '
        'LabelRequisitionStatus
        '
        Me.LabelRequisitionStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRequisitionStatus.AutoSize = True
        Me.LabelRequisitionStatus.Location = New System.Drawing.Point(13, 504)
        Me.LabelRequisitionStatus.Name = "LabelRequisitionStatus"
        Me.LabelRequisitionStatus.Size = New System.Drawing.Size(114, 13)
        Me.LabelRequisitionStatus.TabIndex = 973
        Me.LabelRequisitionStatus.Text = "Purchase Order Status"
        '
        'LabelSupplier
        '
        Me.LabelSupplier.AutoSize = True
        Me.LabelSupplier.Location = New System.Drawing.Point(170, 34)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.Size = New System.Drawing.Size(107, 13)
        Me.LabelSupplier.TabIndex = 963
        Me.LabelSupplier.Text = "Purchase Order From"
        '
        'ButtonClearItems
        '
        Me.ButtonClearItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearItems.BackColor = System.Drawing.Color.LightBlue
        Me.ButtonClearItems.Location = New System.Drawing.Point(1009, 225)
        Me.ButtonClearItems.Name = "ButtonClearItems"
        Me.ButtonClearItems.Size = New System.Drawing.Size(108, 27)
        Me.ButtonClearItems.TabIndex = 1010
        Me.ButtonClearItems.Text = "Clear Items"
        Me.ButtonClearItems.UseVisualStyleBackColor = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowDrop = True
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN1, Me.Selection1, Me.InventoryCode1, Me.ProductCodeSearch1, Me.ItemName1, Me.ItemCategory1, Me.ItemThickness1, Me.Supplier, Me.OrderQuantity1, Me.StockQuantity1, Me.LastPRate, Me.PR_Qty, Me.UnitPrice, Me.NeedByDate, Me.dgvRemarks, Me.OrderWeight1, Me.StockWeight1, Me.OrderSize1, Me.StockSize1})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(5, 87)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 51
        Me.DataGridView2.Size = New System.Drawing.Size(1219, 138)
        Me.DataGridView2.TabIndex = 1008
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
        'Selection1
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Selection1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Selection1.HeaderText = "Selection"
        Me.Selection1.Name = "Selection1"
        Me.Selection1.ReadOnly = True
        Me.Selection1.Width = 200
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
        'Supplier
        '
        Me.Supplier.HeaderText = "Supplier"
        Me.Supplier.Name = "Supplier"
        Me.Supplier.Width = 150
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
        'LastPRate
        '
        Me.LastPRate.HeaderText = "LastPRate"
        Me.LastPRate.Name = "LastPRate"
        '
        'PR_Qty
        '
        Me.PR_Qty.HeaderText = "PR_Qty"
        Me.PR_Qty.Name = "PR_Qty"
        '
        'UnitPrice
        '
        Me.UnitPrice.HeaderText = "Rate"
        Me.UnitPrice.Name = "UnitPrice"
        '
        'NeedByDate
        '
        Me.NeedByDate.HeaderText = "NeedByDate"
        Me.NeedByDate.Name = "NeedByDate"
        '
        'dgvRemarks
        '
        Me.dgvRemarks.HeaderText = "Remarks"
        Me.dgvRemarks.Name = "dgvRemarks"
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
        'ButtonAddItems
        '
        Me.ButtonAddItems.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddItems.BackColor = System.Drawing.Color.LightBlue
        Me.ButtonAddItems.Location = New System.Drawing.Point(1117, 225)
        Me.ButtonAddItems.Name = "ButtonAddItems"
        Me.ButtonAddItems.Size = New System.Drawing.Size(108, 27)
        Me.ButtonAddItems.TabIndex = 1009
        Me.ButtonAddItems.Text = "Add Item"
        Me.ButtonAddItems.UseVisualStyleBackColor = False
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(99, 234)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 1004
        Me.LabelItem.Text = "Item Code:"
        '
        'TextBoxItemCodeS
        '
        Me.TextBoxItemCodeS.AcceptsReturn = True
        Me.TextBoxItemCodeS.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCodeS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCodeS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxItemCodeS.Location = New System.Drawing.Point(187, 230)
        Me.TextBoxItemCodeS.MaxLength = 100
        Me.TextBoxItemCodeS.Name = "TextBoxItemCodeS"
        Me.TextBoxItemCodeS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCodeS.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxItemCodeS.TabIndex = 1003
        Me.TextBoxItemCodeS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxPurchaseOrderApprovedByDepartment
        '
        Me.TextBoxPurchaseOrderApprovedByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPurchaseOrderApprovedByDepartment.Enabled = False
        Me.TextBoxPurchaseOrderApprovedByDepartment.Location = New System.Drawing.Point(672, 448)
        Me.TextBoxPurchaseOrderApprovedByDepartment.Name = "TextBoxPurchaseOrderApprovedByDepartment"
        Me.TextBoxPurchaseOrderApprovedByDepartment.Size = New System.Drawing.Size(220, 20)
        Me.TextBoxPurchaseOrderApprovedByDepartment.TabIndex = 1001
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(601, 452)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 1002
        Me.Label9.Text = "Department"
        '
        'TextBoxPurchaseOrderApprovedByDesignation
        '
        Me.TextBoxPurchaseOrderApprovedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPurchaseOrderApprovedByDesignation.Enabled = False
        Me.TextBoxPurchaseOrderApprovedByDesignation.Location = New System.Drawing.Point(385, 448)
        Me.TextBoxPurchaseOrderApprovedByDesignation.Name = "TextBoxPurchaseOrderApprovedByDesignation"
        Me.TextBoxPurchaseOrderApprovedByDesignation.Size = New System.Drawing.Size(209, 20)
        Me.TextBoxPurchaseOrderApprovedByDesignation.TabIndex = 999
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(284, 452)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 1000
        Me.Label10.Text = "Designation"
        '
        'ButtonSearchSalesOrder
        '
        Me.ButtonSearchSalesOrder.Location = New System.Drawing.Point(842, 29)
        Me.ButtonSearchSalesOrder.Name = "ButtonSearchSalesOrder"
        Me.ButtonSearchSalesOrder.Size = New System.Drawing.Size(50, 22)
        Me.ButtonSearchSalesOrder.TabIndex = 998
        Me.ButtonSearchSalesOrder.Text = "Search"
        Me.ButtonSearchSalesOrder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearchSalesOrder.UseVisualStyleBackColor = True
        Me.ButtonSearchSalesOrder.Visible = False
        '
        'ButtonSearchProductionNo
        '
        Me.ButtonSearchProductionNo.Location = New System.Drawing.Point(842, 6)
        Me.ButtonSearchProductionNo.Name = "ButtonSearchProductionNo"
        Me.ButtonSearchProductionNo.Size = New System.Drawing.Size(50, 22)
        Me.ButtonSearchProductionNo.TabIndex = 997
        Me.ButtonSearchProductionNo.Text = "Search"
        Me.ButtonSearchProductionNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearchProductionNo.UseVisualStyleBackColor = True
        Me.ButtonSearchProductionNo.Visible = False
        '
        'ComboBoxPurchaseOrderMode
        '
        Me.ComboBoxPurchaseOrderMode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPurchaseOrderMode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPurchaseOrderMode.FormattingEnabled = True
        Me.ComboBoxPurchaseOrderMode.Items.AddRange(New Object() {"Cash", "Credit"})
        Me.ComboBoxPurchaseOrderMode.Location = New System.Drawing.Point(423, 6)
        Me.ComboBoxPurchaseOrderMode.Name = "ComboBoxPurchaseOrderMode"
        Me.ComboBoxPurchaseOrderMode.Size = New System.Drawing.Size(191, 21)
        Me.ComboBoxPurchaseOrderMode.Sorted = True
        Me.ComboBoxPurchaseOrderMode.TabIndex = 996
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(383, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 995
        Me.Label8.Text = "Mode"
        '
        'TextBoxSalesOrderNo
        '
        Me.TextBoxSalesOrderNo.Location = New System.Drawing.Point(705, 30)
        Me.TextBoxSalesOrderNo.Name = "TextBoxSalesOrderNo"
        Me.TextBoxSalesOrderNo.Size = New System.Drawing.Size(133, 20)
        Me.TextBoxSalesOrderNo.TabIndex = 993
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(621, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 994
        Me.Label7.Text = "Sales Order No."
        '
        'TextBoxProductionNo
        '
        Me.TextBoxProductionNo.Location = New System.Drawing.Point(705, 7)
        Me.TextBoxProductionNo.Name = "TextBoxProductionNo"
        Me.TextBoxProductionNo.Size = New System.Drawing.Size(133, 20)
        Me.TextBoxProductionNo.TabIndex = 991
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(621, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 992
        Me.Label6.Text = "Production No."
        '
        'TextBoxPurchaseOrderPreparedByDepartment
        '
        Me.TextBoxPurchaseOrderPreparedByDepartment.Enabled = False
        Me.TextBoxPurchaseOrderPreparedByDepartment.Location = New System.Drawing.Point(3, 336)
        Me.TextBoxPurchaseOrderPreparedByDepartment.Name = "TextBoxPurchaseOrderPreparedByDepartment"
        Me.TextBoxPurchaseOrderPreparedByDepartment.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxPurchaseOrderPreparedByDepartment.TabIndex = 989
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 320)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 990
        Me.Label5.Text = "Department"
        '
        'TextBoxPurchaseOrderPreparedByDesignation
        '
        Me.TextBoxPurchaseOrderPreparedByDesignation.Enabled = False
        Me.TextBoxPurchaseOrderPreparedByDesignation.Location = New System.Drawing.Point(3, 297)
        Me.TextBoxPurchaseOrderPreparedByDesignation.Name = "TextBoxPurchaseOrderPreparedByDesignation"
        Me.TextBoxPurchaseOrderPreparedByDesignation.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxPurchaseOrderPreparedByDesignation.TabIndex = 987
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 281)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 988
        Me.Label4.Text = "Designation"
        '
        'ComboBoxPurchaseOrderType
        '
        Me.ComboBoxPurchaseOrderType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxPurchaseOrderType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPurchaseOrderType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPurchaseOrderType.FormattingEnabled = True
        Me.ComboBoxPurchaseOrderType.Items.AddRange(New Object() {"Normal", "Urgent"})
        Me.ComboBoxPurchaseOrderType.Location = New System.Drawing.Point(135, 473)
        Me.ComboBoxPurchaseOrderType.Name = "ComboBoxPurchaseOrderType"
        Me.ComboBoxPurchaseOrderType.Size = New System.Drawing.Size(142, 21)
        Me.ComboBoxPurchaseOrderType.Sorted = True
        Me.ComboBoxPurchaseOrderType.TabIndex = 985
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 477)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 13)
        Me.Label3.TabIndex = 986
        Me.Label3.Text = "Purchase Order Type"
        '
        'LabelRemoveItem
        '
        Me.LabelRemoveItem.AutoSize = True
        Me.LabelRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRemoveItem.Location = New System.Drawing.Point(5, 234)
        Me.LabelRemoveItem.Name = "LabelRemoveItem"
        Me.LabelRemoveItem.Size = New System.Drawing.Size(81, 13)
        Me.LabelRemoveItem.TabIndex = 984
        Me.LabelRemoveItem.Text = "Remove Item"
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdate.Location = New System.Drawing.Point(897, 602)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(155, 30)
        Me.ButtonUpdate.TabIndex = 983
        Me.ButtonUpdate.Text = "&Update Purchase Order"
        Me.ButtonUpdate.UseVisualStyleBackColor = True
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(65, 30)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePickerDateTo.TabIndex = 981
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 982
        Me.Label2.Text = "Date To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(65, 6)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePickerDateFrom.TabIndex = 979
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 980
        Me.Label1.Text = "Date From"
        '
        'ButtonStockStatus
        '
        Me.ButtonStockStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStockStatus.ForeColor = System.Drawing.Color.Green
        Me.ButtonStockStatus.Location = New System.Drawing.Point(5, 199)
        Me.ButtonStockStatus.Name = "ButtonStockStatus"
        Me.ButtonStockStatus.Size = New System.Drawing.Size(155, 31)
        Me.ButtonStockStatus.TabIndex = 978
        Me.ButtonStockStatus.Text = "Stock Status"
        Me.ButtonStockStatus.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(4, 6)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(149, 30)
        Me.ButtonClear.TabIndex = 977
        Me.ButtonClear.Text = "&Clear All"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Location = New System.Drawing.Point(107, 122)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(52, 22)
        Me.ButtonSearch.TabIndex = 976
        Me.ButtonSearch.Text = "Search"
        Me.ButtonSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'TextBoxPurchaseOrderNumber
        '
        Me.TextBoxPurchaseOrderNumber.Location = New System.Drawing.Point(5, 123)
        Me.TextBoxPurchaseOrderNumber.Name = "TextBoxPurchaseOrderNumber"
        Me.TextBoxPurchaseOrderNumber.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxPurchaseOrderNumber.TabIndex = 974
        '
        'LabelPurchaseOrderNumber
        '
        Me.LabelPurchaseOrderNumber.AutoSize = True
        Me.LabelPurchaseOrderNumber.Location = New System.Drawing.Point(5, 102)
        Me.LabelPurchaseOrderNumber.Name = "LabelPurchaseOrderNumber"
        Me.LabelPurchaseOrderNumber.Size = New System.Drawing.Size(124, 13)
        Me.LabelPurchaseOrderNumber.TabIndex = 975
        Me.LabelPurchaseOrderNumber.Text = "Purchase Order Number:"
        '
        'ComboBoxPurchaseOrderStatus
        '
        Me.ComboBoxPurchaseOrderStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxPurchaseOrderStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPurchaseOrderStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPurchaseOrderStatus.Enabled = False
        Me.ComboBoxPurchaseOrderStatus.FormattingEnabled = True
        Me.ComboBoxPurchaseOrderStatus.Items.AddRange(New Object() {"Approved", "Canceld", "Not Approved", "Pending"})
        Me.ComboBoxPurchaseOrderStatus.Location = New System.Drawing.Point(135, 500)
        Me.ComboBoxPurchaseOrderStatus.Name = "ComboBoxPurchaseOrderStatus"
        Me.ComboBoxPurchaseOrderStatus.Size = New System.Drawing.Size(142, 21)
        Me.ComboBoxPurchaseOrderStatus.Sorted = True
        Me.ComboBoxPurchaseOrderStatus.TabIndex = 972
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(3, 599)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(155, 30)
        Me.ButtonPrintPreview.TabIndex = 971
        Me.ButtonPrintPreview.Text = "&Print Preview"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'TextBoxPurchaseOrderNote
        '
        Me.TextBoxPurchaseOrderNote.Location = New System.Drawing.Point(3, 381)
        Me.TextBoxPurchaseOrderNote.Multiline = True
        Me.TextBoxPurchaseOrderNote.Name = "TextBoxPurchaseOrderNote"
        Me.TextBoxPurchaseOrderNote.Size = New System.Drawing.Size(155, 68)
        Me.TextBoxPurchaseOrderNote.TabIndex = 965
        '
        'LabelNote
        '
        Me.LabelNote.AutoSize = True
        Me.LabelNote.Location = New System.Drawing.Point(4, 365)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(30, 13)
        Me.LabelNote.TabIndex = 970
        Me.LabelNote.Text = "Note"
        '
        'TextBoxPurchaseOrderPreparedBy
        '
        Me.TextBoxPurchaseOrderPreparedBy.Enabled = False
        Me.TextBoxPurchaseOrderPreparedBy.Location = New System.Drawing.Point(3, 258)
        Me.TextBoxPurchaseOrderPreparedBy.Name = "TextBoxPurchaseOrderPreparedBy"
        Me.TextBoxPurchaseOrderPreparedBy.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxPurchaseOrderPreparedBy.TabIndex = 964
        '
        'LabelPreparedBy
        '
        Me.LabelPreparedBy.AutoSize = True
        Me.LabelPreparedBy.Location = New System.Drawing.Point(3, 242)
        Me.LabelPreparedBy.Name = "LabelPreparedBy"
        Me.LabelPreparedBy.Size = New System.Drawing.Size(65, 13)
        Me.LabelPreparedBy.TabIndex = 969
        Me.LabelPreparedBy.Text = "Prepared By"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.Navy
        Me.ButtonSave.Location = New System.Drawing.Point(1055, 602)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(169, 30)
        Me.ButtonSave.TabIndex = 966
        Me.ButtonSave.Text = "&Save New Purchase Order"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'DateTimePickerPurchaseOrderDate
        '
        Me.DateTimePickerPurchaseOrderDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerPurchaseOrderDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerPurchaseOrderDate.Location = New System.Drawing.Point(282, 7)
        Me.DateTimePickerPurchaseOrderDate.Name = "DateTimePickerPurchaseOrderDate"
        Me.DateTimePickerPurchaseOrderDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerPurchaseOrderDate.TabIndex = 961
        '
        'LabelRequisitionDate
        '
        Me.LabelRequisitionDate.AutoSize = True
        Me.LabelRequisitionDate.Location = New System.Drawing.Point(170, 9)
        Me.LabelRequisitionDate.Name = "LabelRequisitionDate"
        Me.LabelRequisitionDate.Size = New System.Drawing.Size(107, 13)
        Me.LabelRequisitionDate.TabIndex = 968
        Me.LabelRequisitionDate.Text = "Purchase Order Date"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.Selection, Me.InventoryCode, Me.ProductCodeSearch, Me.ItemName, Me.ItemDescription, Me.LastPurchaseRate, Me.DeliveryDate, Me.Remarks, Me.ItemCategory, Me.ItemThickness, Me.OrderQuantity, Me.ItemUnitPrice, Me.ItemTotalPrice, Me.StockQuantity, Me.OrderWeight, Me.StockWeight, Me.OrderSize, Me.StockSize})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(5, 253)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(1219, 172)
        Me.DataGridView1.TabIndex = 967
        '
        'SN
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle11
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        '
        'Selection
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Selection.DefaultCellStyle = DataGridViewCellStyle12
        Me.Selection.HeaderText = "Selection"
        Me.Selection.Name = "Selection"
        Me.Selection.ReadOnly = True
        Me.Selection.Width = 150
        '
        'InventoryCode
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.InventoryCode.DefaultCellStyle = DataGridViewCellStyle13
        Me.InventoryCode.HeaderText = "Code"
        Me.InventoryCode.MinimumWidth = 6
        Me.InventoryCode.Name = "InventoryCode"
        Me.InventoryCode.ReadOnly = True
        '
        'ProductCodeSearch
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle14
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
        'ItemDescription
        '
        Me.ItemDescription.HeaderText = "Item Description"
        Me.ItemDescription.Name = "ItemDescription"
        Me.ItemDescription.Width = 120
        '
        'LastPurchaseRate
        '
        Me.LastPurchaseRate.HeaderText = "Last P.Rate"
        Me.LastPurchaseRate.Name = "LastPurchaseRate"
        Me.LastPurchaseRate.Width = 90
        '
        'DeliveryDate
        '
        DataGridViewCellStyle15.Format = "dd/MM/yyyy"
        Me.DeliveryDate.DefaultCellStyle = DataGridViewCellStyle15
        Me.DeliveryDate.HeaderText = "Delivery Date"
        Me.DeliveryDate.Name = "DeliveryDate"
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Width = 120
        '
        'ItemCategory
        '
        Me.ItemCategory.HeaderText = "Category"
        Me.ItemCategory.MinimumWidth = 6
        Me.ItemCategory.Name = "ItemCategory"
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
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderQuantity.DefaultCellStyle = DataGridViewCellStyle16
        Me.OrderQuantity.HeaderText = "Order Qty"
        Me.OrderQuantity.MinimumWidth = 6
        Me.OrderQuantity.Name = "OrderQuantity"
        '
        'ItemUnitPrice
        '
        Me.ItemUnitPrice.HeaderText = "Rate"
        Me.ItemUnitPrice.Name = "ItemUnitPrice"
        '
        'ItemTotalPrice
        '
        Me.ItemTotalPrice.HeaderText = "Total"
        Me.ItemTotalPrice.Name = "ItemTotalPrice"
        '
        'StockQuantity
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockQuantity.DefaultCellStyle = DataGridViewCellStyle17
        Me.StockQuantity.HeaderText = "Stock Qty"
        Me.StockQuantity.MinimumWidth = 6
        Me.StockQuantity.Name = "StockQuantity"
        Me.StockQuantity.ReadOnly = True
        '
        'OrderWeight
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderWeight.DefaultCellStyle = DataGridViewCellStyle18
        Me.OrderWeight.HeaderText = "Weight"
        Me.OrderWeight.MinimumWidth = 6
        Me.OrderWeight.Name = "OrderWeight"
        '
        'StockWeight
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockWeight.DefaultCellStyle = DataGridViewCellStyle19
        Me.StockWeight.HeaderText = "Stock Wt."
        Me.StockWeight.MinimumWidth = 6
        Me.StockWeight.Name = "StockWeight"
        Me.StockWeight.ReadOnly = True
        '
        'OrderSize
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.OrderSize.DefaultCellStyle = DataGridViewCellStyle20
        Me.OrderSize.HeaderText = "Size"
        Me.OrderSize.MinimumWidth = 6
        Me.OrderSize.Name = "OrderSize"
        '
        'StockSize
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StockSize.DefaultCellStyle = DataGridViewCellStyle21
        Me.StockSize.HeaderText = "Stock Size"
        Me.StockSize.MinimumWidth = 6
        Me.StockSize.Name = "StockSize"
        Me.StockSize.ReadOnly = True
        '
        'ComboBoxSupplier
        '
        Me.ComboBoxSupplier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSupplier.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSupplier.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSupplier.FormattingEnabled = True
        Me.ComboBoxSupplier.Items.AddRange(New Object() {"Cash", "Credit"})
        Me.ComboBoxSupplier.Location = New System.Drawing.Point(947, 8)
        Me.ComboBoxSupplier.Name = "ComboBoxSupplier"
        Me.ComboBoxSupplier.Size = New System.Drawing.Size(277, 21)
        Me.ComboBoxSupplier.Sorted = True
        Me.ComboBoxSupplier.TabIndex = 1012
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(899, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 1011
        Me.Label11.Text = "Supplier"
        '
        'TextBoxSupplierContact
        '
        Me.TextBoxSupplierContact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSupplierContact.Location = New System.Drawing.Point(1171, 32)
        Me.TextBoxSupplierContact.Name = "TextBoxSupplierContact"
        Me.TextBoxSupplierContact.Size = New System.Drawing.Size(53, 20)
        Me.TextBoxSupplierContact.TabIndex = 1013
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(899, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 13)
        Me.Label12.TabIndex = 1014
        Me.Label12.Text = "Contact Person"
        '
        'ButtonSendMail
        '
        Me.ButtonSendMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendMail.Location = New System.Drawing.Point(419, 60)
        Me.ButtonSendMail.Name = "ButtonSendMail"
        Me.ButtonSendMail.Size = New System.Drawing.Size(75, 27)
        Me.ButtonSendMail.TabIndex = 1015
        Me.ButtonSendMail.Text = "Send Mail"
        '
        'GroupBoxEmail
        '
        Me.GroupBoxEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxEmail.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBoxEmail.Controls.Add(Me.ButtonSaveEmailSetting)
        Me.GroupBoxEmail.Controls.Add(Me.ButtonSendMail)
        Me.GroupBoxEmail.Controls.Add(Me.CheckBoxFileAttach)
        Me.GroupBoxEmail.Controls.Add(Me.TextBoxEmailMessage)
        Me.GroupBoxEmail.Controls.Add(Me.Label15)
        Me.GroupBoxEmail.Controls.Add(Me.TextBoxEmailSubject)
        Me.GroupBoxEmail.Controls.Add(Me.Label14)
        Me.GroupBoxEmail.Controls.Add(Me.TextBoxEmailTo)
        Me.GroupBoxEmail.Controls.Add(Me.Label13)
        Me.GroupBoxEmail.Location = New System.Drawing.Point(385, 538)
        Me.GroupBoxEmail.Name = "GroupBoxEmail"
        Me.GroupBoxEmail.Size = New System.Drawing.Size(507, 92)
        Me.GroupBoxEmail.TabIndex = 1016
        Me.GroupBoxEmail.TabStop = False
        Me.GroupBoxEmail.Text = "Email"
        '
        'ButtonSaveEmailSetting
        '
        Me.ButtonSaveEmailSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSaveEmailSetting.Location = New System.Drawing.Point(419, 36)
        Me.ButtonSaveEmailSetting.Name = "ButtonSaveEmailSetting"
        Me.ButtonSaveEmailSetting.Size = New System.Drawing.Size(75, 24)
        Me.ButtonSaveEmailSetting.TabIndex = 1018
        Me.ButtonSaveEmailSetting.Text = "Save"
        '
        'CheckBoxFileAttach
        '
        Me.CheckBoxFileAttach.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxFileAttach.AutoSize = True
        Me.CheckBoxFileAttach.Checked = True
        Me.CheckBoxFileAttach.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxFileAttach.Location = New System.Drawing.Point(418, 17)
        Me.CheckBoxFileAttach.Name = "CheckBoxFileAttach"
        Me.CheckBoxFileAttach.Size = New System.Drawing.Size(76, 17)
        Me.CheckBoxFileAttach.TabIndex = 1017
        Me.CheckBoxFileAttach.Text = "File Attach"
        Me.CheckBoxFileAttach.UseVisualStyleBackColor = True
        '
        'TextBoxEmailMessage
        '
        Me.TextBoxEmailMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmailMessage.Location = New System.Drawing.Point(66, 53)
        Me.TextBoxEmailMessage.Multiline = True
        Me.TextBoxEmailMessage.Name = "TextBoxEmailMessage"
        Me.TextBoxEmailMessage.Size = New System.Drawing.Size(348, 31)
        Me.TextBoxEmailMessage.TabIndex = 966
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 59)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 965
        Me.Label15.Text = "Message"
        '
        'TextBoxEmailSubject
        '
        Me.TextBoxEmailSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmailSubject.Location = New System.Drawing.Point(66, 31)
        Me.TextBoxEmailSubject.Name = "TextBoxEmailSubject"
        Me.TextBoxEmailSubject.Size = New System.Drawing.Size(348, 20)
        Me.TextBoxEmailSubject.TabIndex = 964
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 37)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 13)
        Me.Label14.TabIndex = 963
        Me.Label14.Text = "Subject"
        '
        'TextBoxEmailTo
        '
        Me.TextBoxEmailTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmailTo.Location = New System.Drawing.Point(66, 10)
        Me.TextBoxEmailTo.Name = "TextBoxEmailTo"
        Me.TextBoxEmailTo.Size = New System.Drawing.Size(348, 20)
        Me.TextBoxEmailTo.TabIndex = 962
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 961
        Me.Label13.Text = "To"
        '
        'TextBoxItemPrice
        '
        Me.TextBoxItemPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxItemPrice.Enabled = False
        Me.TextBoxItemPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemPrice.Location = New System.Drawing.Point(1112, 447)
        Me.TextBoxItemPrice.Name = "TextBoxItemPrice"
        Me.TextBoxItemPrice.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxItemPrice.TabIndex = 1018
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(1027, 451)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 13)
        Me.Label16.TabIndex = 1017
        Me.Label16.Text = "Item Price"
        '
        'TextBoxShippingCost
        '
        Me.TextBoxShippingCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxShippingCost.Location = New System.Drawing.Point(1112, 489)
        Me.TextBoxShippingCost.Name = "TextBoxShippingCost"
        Me.TextBoxShippingCost.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxShippingCost.TabIndex = 1021
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(1027, 493)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 13)
        Me.Label17.TabIndex = 1022
        Me.Label17.Text = "Shipping Cost"
        '
        'TextBoxVAT
        '
        Me.TextBoxVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVAT.Location = New System.Drawing.Point(1112, 468)
        Me.TextBoxVAT.Name = "TextBoxVAT"
        Me.TextBoxVAT.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxVAT.TabIndex = 1019
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(1027, 472)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 13)
        Me.Label18.TabIndex = 1020
        Me.Label18.Text = "VAT/GST/TAX"
        '
        'TextBoxOtherCost
        '
        Me.TextBoxOtherCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOtherCost.Location = New System.Drawing.Point(1112, 510)
        Me.TextBoxOtherCost.Name = "TextBoxOtherCost"
        Me.TextBoxOtherCost.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxOtherCost.TabIndex = 1024
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1027, 514)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 1023
        Me.Label19.Text = "Other Cost"
        '
        'TextBoxDiscount
        '
        Me.TextBoxDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDiscount.Location = New System.Drawing.Point(1112, 552)
        Me.TextBoxDiscount.Name = "TextBoxDiscount"
        Me.TextBoxDiscount.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxDiscount.TabIndex = 1027
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(1027, 556)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 13)
        Me.Label20.TabIndex = 1028
        Me.Label20.Text = "Discount"
        '
        'TextBoxTotalPrice
        '
        Me.TextBoxTotalPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalPrice.Enabled = False
        Me.TextBoxTotalPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalPrice.Location = New System.Drawing.Point(1112, 531)
        Me.TextBoxTotalPrice.Name = "TextBoxTotalPrice"
        Me.TextBoxTotalPrice.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxTotalPrice.TabIndex = 1025
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(1027, 535)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 1026
        Me.Label21.Text = "Total Price"
        '
        'TextBoxNetPrice
        '
        Me.TextBoxNetPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetPrice.Enabled = False
        Me.TextBoxNetPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNetPrice.Location = New System.Drawing.Point(1112, 574)
        Me.TextBoxNetPrice.Name = "TextBoxNetPrice"
        Me.TextBoxNetPrice.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxNetPrice.TabIndex = 1029
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(1027, 578)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.TabIndex = 1030
        Me.Label22.Text = "Net Price"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBox1.Controls.Add(Me.ButtonPOStatus)
        Me.GroupBox1.Controls.Add(Me.DTPTo)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.DTPFrom)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.LabelPurchaseOrderNumber)
        Me.GroupBox1.Controls.Add(Me.LabelPreparedBy)
        Me.GroupBox1.Controls.Add(Me.TextBoxPurchaseOrderPreparedBy)
        Me.GroupBox1.Controls.Add(Me.TextBoxPurchaseOrderNote)
        Me.GroupBox1.Controls.Add(Me.ButtonPrintPreview)
        Me.GroupBox1.Controls.Add(Me.TextBoxPurchaseOrderNumber)
        Me.GroupBox1.Controls.Add(Me.ButtonSearch)
        Me.GroupBox1.Controls.Add(Me.ButtonClear)
        Me.GroupBox1.Controls.Add(Me.ButtonStockStatus)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBoxPurchaseOrderPreparedByDesignation)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBoxPurchaseOrderPreparedByDepartment)
        Me.GroupBox1.Controls.Add(Me.LabelNote)
        Me.GroupBox1.Location = New System.Drawing.Point(1228, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(159, 635)
        Me.GroupBox1.TabIndex = 1031
        Me.GroupBox1.TabStop = False
        '
        'ButtonPOStatus
        '
        Me.ButtonPOStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPOStatus.ForeColor = System.Drawing.Color.Green
        Me.ButtonPOStatus.Location = New System.Drawing.Point(7, 162)
        Me.ButtonPOStatus.Name = "ButtonPOStatus"
        Me.ButtonPOStatus.Size = New System.Drawing.Size(155, 31)
        Me.ButtonPOStatus.TabIndex = 995
        Me.ButtonPOStatus.Text = "PO Status"
        Me.ButtonPOStatus.UseVisualStyleBackColor = True
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(63, 73)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(88, 20)
        Me.DTPTo.TabIndex = 993
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 13)
        Me.Label23.TabIndex = 994
        Me.Label23.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(63, 49)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(88, 20)
        Me.DTPFrom.TabIndex = 991
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 52)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.TabIndex = 992
        Me.Label24.Text = "Date From"
        '
        'TextBoxTermsAndConditions
        '
        Me.TextBoxTermsAndConditions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTermsAndConditions.Location = New System.Drawing.Point(385, 472)
        Me.TextBoxTermsAndConditions.Multiline = True
        Me.TextBoxTermsAndConditions.Name = "TextBoxTermsAndConditions"
        Me.TextBoxTermsAndConditions.Size = New System.Drawing.Size(507, 60)
        Me.TextBoxTermsAndConditions.TabIndex = 1032
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(284, 477)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 13)
        Me.Label25.TabIndex = 1033
        Me.Label25.Text = "Terms && Conditions"
        '
        'TextBoxContactPerson
        '
        Me.TextBoxContactPerson.Location = New System.Drawing.Point(979, 32)
        Me.TextBoxContactPerson.Name = "TextBoxContactPerson"
        Me.TextBoxContactPerson.Size = New System.Drawing.Size(138, 20)
        Me.TextBoxContactPerson.TabIndex = 1034
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(1123, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 13)
        Me.Label26.TabIndex = 1035
        Me.Label26.Text = "Contact"
        '
        'DateTimePickerDueDate
        '
        Me.DateTimePickerDueDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDueDate.Location = New System.Drawing.Point(705, 56)
        Me.DateTimePickerDueDate.Name = "DateTimePickerDueDate"
        Me.DateTimePickerDueDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerDueDate.TabIndex = 1036
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(621, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 13)
        Me.Label27.TabIndex = 1037
        Me.Label27.Text = "Due Date"
        '
        'ComboBoxCreditType
        '
        Me.ComboBoxCreditType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCreditType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCreditType.FormattingEnabled = True
        Me.ComboBoxCreditType.Items.AddRange(New Object() {"", "DA", "LC"})
        Me.ComboBoxCreditType.Location = New System.Drawing.Point(899, 56)
        Me.ComboBoxCreditType.Name = "ComboBoxCreditType"
        Me.ComboBoxCreditType.Size = New System.Drawing.Size(109, 21)
        Me.ComboBoxCreditType.Sorted = True
        Me.ComboBoxCreditType.TabIndex = 1039
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(833, 60)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 13)
        Me.Label28.TabIndex = 1038
        Me.Label28.Text = "Credit Type"
        '
        'ComboBoxPurchaseType
        '
        Me.ComboBoxPurchaseType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPurchaseType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPurchaseType.FormattingEnabled = True
        Me.ComboBoxPurchaseType.Items.AddRange(New Object() {"", "Foreign", "Local"})
        Me.ComboBoxPurchaseType.Location = New System.Drawing.Point(1112, 56)
        Me.ComboBoxPurchaseType.Name = "ComboBoxPurchaseType"
        Me.ComboBoxPurchaseType.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxPurchaseType.Sorted = True
        Me.ComboBoxPurchaseType.TabIndex = 1041
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(1025, 60)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(79, 13)
        Me.Label29.TabIndex = 1040
        Me.Label29.Text = "Purchase Type"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'CalendarColumn1
        '
        DataGridViewCellStyle29.Format = "dd/MM/yyyy"
        Me.CalendarColumn1.DefaultCellStyle = DataGridViewCellStyle29
        Me.CalendarColumn1.HeaderText = "Delivery Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn11.HeaderText = "Order Size"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn12.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn13.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn14.HeaderText = "SN"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 30
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn15.HeaderText = "Requisition"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 200
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn16.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 30
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn17.HeaderText = "Search"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 200
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn18.HeaderText = "Item Name"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 200
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn19.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn20.HeaderText = "Thickness"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 125
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn21.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 125
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn22.HeaderText = "Stock Qty"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 125
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn23.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Width = 200
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn24.HeaderText = "Stock Wt."
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 125
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn25.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 125
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn26.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn27.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn28.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn28.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn29.HeaderText = "Stock Wt."
        Me.DataGridViewTextBoxColumn29.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn30.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn30.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn31.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn31.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'scm_PurchaseOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1385, 638)
        Me.Controls.Add(Me.ComboBoxPurchaseType)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.ComboBoxCreditType)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.DateTimePickerDueDate)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.TextBoxContactPerson)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBoxTermsAndConditions)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.TextBoxNetPrice)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBoxOtherCost)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBoxDiscount)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBoxTotalPrice)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBoxItemPrice)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextBoxShippingCost)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBoxVAT)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.GroupBoxEmail)
        Me.Controls.Add(Me.TextBoxSupplierContact)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ComboBoxSupplier)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ButtonSearch1)
        Me.Controls.Add(Me.TextBoxSupplierSelectionNo)
        Me.Controls.Add(Me.ComboBoxPurchaseOrderFrom)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.TextBoxPurchaseOrderApprovedBy)
        Me.Controls.Add(Me.LabelApprovedBy)
        Me.Controls.Add(Me.LabelRequisitionStatus)
        Me.Controls.Add(Me.LabelSupplier)
        Me.Controls.Add(Me.ButtonClearItems)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.ButtonAddItems)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.TextBoxItemCodeS)
        Me.Controls.Add(Me.TextBoxPurchaseOrderApprovedByDepartment)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxPurchaseOrderApprovedByDesignation)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ButtonSearchSalesOrder)
        Me.Controls.Add(Me.ButtonSearchProductionNo)
        Me.Controls.Add(Me.ComboBoxPurchaseOrderMode)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxSalesOrderNo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxProductionNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ComboBoxPurchaseOrderType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelRemoveItem)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxPurchaseOrderStatus)
        Me.Controls.Add(Me.DateTimePickerPurchaseOrderDate)
        Me.Controls.Add(Me.LabelRequisitionDate)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "scm_PurchaseOrder"
        Me.Text = "scm_PurchaseOrder"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEmail.ResumeLayout(False)
        Me.GroupBoxEmail.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
