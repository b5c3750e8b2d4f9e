Partial Class scm_DepartmentItemReturn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxTotalCostPrice = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewMaterialReceive = New System.Windows.Forms.DataGridView()
        Me.CHALLAN_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITEM_CODE1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_FROM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QUANTITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CONSUME_WEIGHT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CONSUME_SIZE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITEM_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ORDER_REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_TO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxInvNo = New System.Windows.Forms.TextBox()
        Me.CheckBoxAutoVatP = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIncludeDefaultVAT = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBoxRounding = New System.Windows.Forms.CheckBox()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelChallanNo = New System.Windows.Forms.Label()
        Me.TextBoxChallanNo = New System.Windows.Forms.TextBox()
        Me.ComboBoxReturnTo = New System.Windows.Forms.ComboBox()
        Me.ButtonPrintBill = New System.Windows.Forms.Button()
        Me.LabelTransferTo = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.DateTimePickerConsumeTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerReturnDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelDeliveryOn = New System.Windows.Forms.Label()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.LabelRemoveItem = New System.Windows.Forms.Label()
        Me.TextBoxREF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.LabelDepartment = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonClearAll = New System.Windows.Forms.Button()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemStockInHandWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemStockInHandSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New AlnoLia.CalendarColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVATP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Expire Date"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 125
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cost Price"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle19.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn20.HeaderText = "ENTRY_ON"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 125
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "ENTRY_BY"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn18.HeaderText = "REMARKS"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 125
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn17.HeaderText = "RETURN_BY"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 125
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn16.HeaderText = "ORDER_REF_NUMBER"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 125
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Expire Date"
        Me.CalendarColumn1.MinimumWidth = 6
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "PRICE"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 125
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "QUANTITY"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 125
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle23.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn13.HeaderText = "RETURN_DATE"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 125
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Receive On"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn12.HeaderText = "SUPPLIER"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'TextBoxTotalCostPrice
        '
        Me.TextBoxTotalCostPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalCostPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalCostPrice.Enabled = False
        Me.TextBoxTotalCostPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxTotalCostPrice.Location = New System.Drawing.Point(577, 531)
        Me.TextBoxTotalCostPrice.MaxLength = 100
        Me.TextBoxTotalCostPrice.Name = "TextBoxTotalCostPrice"
        Me.TextBoxTotalCostPrice.Size = New System.Drawing.Size(96, 22)
        Me.TextBoxTotalCostPrice.TabIndex = 945
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "PRODUCT_CODE"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "CODE"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "COLOR"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "SIZE"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "SUPPLIER"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "GROUP"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle25.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn4.HeaderText = "GROUP"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "COST"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'CheckBoxPadPrint
        '
        Me.CheckBoxPadPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPadPrint.AutoSize = True
        Me.CheckBoxPadPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxPadPrint.Location = New System.Drawing.Point(16, 538)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Size = New System.Drawing.Size(69, 17)
        Me.CheckBoxPadPrint.TabIndex = 962
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.CheckBoxPadPrint.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.ProductCode, Me.ProductCodeSearch, Me.dgvProductName, Me.Qty, Me.Stock, Me.Weight, Me.ItemStockInHandWeight, Me.dgvSize, Me.ItemStockInHandSize, Me.Batch, Me.ItemThickness, Me.ItemCategory, Me.ItemGrade, Me.ExpireDate, Me.UnitPrice, Me.TotalCostPrice, Me.UnitSalePrice, Me.UnitVATP, Me.UnitVAT, Me.TotalSalePrice, Me.TotalPrice})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(8, 127)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(807, 396)
        Me.DataGridView1.TabIndex = 943
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle26.NullValue = Nothing
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn24.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewMaterialReceive
        '
        Me.DataGridViewMaterialReceive.AllowUserToAddRows = False
        Me.DataGridViewMaterialReceive.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMaterialReceive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMaterialReceive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHALLAN_NUMBER, Me.ITEM_CODE1, Me.RETURN_FROM, Me.RETURN_DATE, Me.BatchNo, Me.QUANTITY, Me.CONSUME_WEIGHT, Me.CONSUME_SIZE, Me.ITEM_PRICE, Me.ORDER_REF_NUMBER, Me.RETURN_TO, Me.REMARKS, Me.ENTRY_BY, Me.ENTRY_ON, Me.CostPrice})
        Me.DataGridViewMaterialReceive.Location = New System.Drawing.Point(4, 127)
        Me.DataGridViewMaterialReceive.Name = "DataGridViewMaterialReceive"
        Me.DataGridViewMaterialReceive.ReadOnly = True
        Me.DataGridViewMaterialReceive.Size = New System.Drawing.Size(335, 396)
        Me.DataGridViewMaterialReceive.TabIndex = 961
        '
        'CHALLAN_NUMBER
        '
        Me.CHALLAN_NUMBER.HeaderText = "CHALLAN_NUMBER"
        Me.CHALLAN_NUMBER.Name = "CHALLAN_NUMBER"
        Me.CHALLAN_NUMBER.ReadOnly = True
        '
        'ITEM_CODE1
        '
        Me.ITEM_CODE1.HeaderText = "PRODUCT_CODE"
        Me.ITEM_CODE1.Name = "ITEM_CODE1"
        Me.ITEM_CODE1.ReadOnly = True
        '
        'RETURN_FROM
        '
        Me.RETURN_FROM.HeaderText = "TYPE"
        Me.RETURN_FROM.Name = "RETURN_FROM"
        Me.RETURN_FROM.ReadOnly = True
        '
        'RETURN_DATE
        '
        DataGridViewCellStyle27.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.RETURN_DATE.DefaultCellStyle = DataGridViewCellStyle27
        Me.RETURN_DATE.HeaderText = "CONSUME_DATE"
        Me.RETURN_DATE.Name = "RETURN_DATE"
        Me.RETURN_DATE.ReadOnly = True
        '
        'BatchNo
        '
        Me.BatchNo.HeaderText = "Batch"
        Me.BatchNo.Name = "BatchNo"
        Me.BatchNo.ReadOnly = True
        '
        'QUANTITY
        '
        Me.QUANTITY.HeaderText = "QUANTITY"
        Me.QUANTITY.Name = "QUANTITY"
        Me.QUANTITY.ReadOnly = True
        '
        'CONSUME_WEIGHT
        '
        Me.CONSUME_WEIGHT.HeaderText = "WEIGHT"
        Me.CONSUME_WEIGHT.Name = "CONSUME_WEIGHT"
        Me.CONSUME_WEIGHT.ReadOnly = True
        '
        'CONSUME_SIZE
        '
        Me.CONSUME_SIZE.HeaderText = "SIZE"
        Me.CONSUME_SIZE.Name = "CONSUME_SIZE"
        Me.CONSUME_SIZE.ReadOnly = True
        '
        'ITEM_PRICE
        '
        Me.ITEM_PRICE.HeaderText = "PRICE"
        Me.ITEM_PRICE.Name = "ITEM_PRICE"
        Me.ITEM_PRICE.ReadOnly = True
        '
        'ORDER_REF_NUMBER
        '
        Me.ORDER_REF_NUMBER.HeaderText = "ORDER_REF_NUMBER"
        Me.ORDER_REF_NUMBER.Name = "ORDER_REF_NUMBER"
        Me.ORDER_REF_NUMBER.ReadOnly = True
        '
        'RETURN_TO
        '
        Me.RETURN_TO.HeaderText = "RETURN TO"
        Me.RETURN_TO.Name = "RETURN_TO"
        Me.RETURN_TO.ReadOnly = True
        '
        'REMARKS
        '
        Me.REMARKS.HeaderText = "REMARKS"
        Me.REMARKS.Name = "REMARKS"
        Me.REMARKS.ReadOnly = True
        '
        'ENTRY_BY
        '
        Me.ENTRY_BY.HeaderText = "ENTRY_BY"
        Me.ENTRY_BY.Name = "ENTRY_BY"
        Me.ENTRY_BY.ReadOnly = True
        '
        'ENTRY_ON
        '
        DataGridViewCellStyle28.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.ENTRY_ON.DefaultCellStyle = DataGridViewCellStyle28
        Me.ENTRY_ON.HeaderText = "ENTRY_ON"
        Me.ENTRY_ON.Name = "ENTRY_ON"
        Me.ENTRY_ON.ReadOnly = True
        '
        'CostPrice
        '
        Me.CostPrice.HeaderText = "Cost Price"
        Me.CostPrice.Name = "CostPrice"
        Me.CostPrice.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(14, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 17)
        Me.Label6.TabIndex = 960
        Me.Label6.Text = "Invoice No."
        '
        'TextBoxInvNo
        '
        Me.TextBoxInvNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxInvNo.Location = New System.Drawing.Point(93, 98)
        Me.TextBoxInvNo.MaxLength = 100
        Me.TextBoxInvNo.Name = "TextBoxInvNo"
        Me.TextBoxInvNo.Size = New System.Drawing.Size(121, 23)
        Me.TextBoxInvNo.TabIndex = 959
        '
        'CheckBoxAutoVatP
        '
        Me.CheckBoxAutoVatP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoVatP.AutoSize = True
        Me.CheckBoxAutoVatP.Location = New System.Drawing.Point(562, 100)
        Me.CheckBoxAutoVatP.Name = "CheckBoxAutoVatP"
        Me.CheckBoxAutoVatP.Size = New System.Drawing.Size(113, 17)
        Me.CheckBoxAutoVatP.TabIndex = 950
        Me.CheckBoxAutoVatP.Text = "Auto VAT/GST(%)"
        Me.CheckBoxAutoVatP.UseVisualStyleBackColor = True
        Me.CheckBoxAutoVatP.Visible = False
        '
        'CheckBoxIncludeDefaultVAT
        '
        Me.CheckBoxIncludeDefaultVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIncludeDefaultVAT.AutoSize = True
        Me.CheckBoxIncludeDefaultVAT.Location = New System.Drawing.Point(370, 100)
        Me.CheckBoxIncludeDefaultVAT.Name = "CheckBoxIncludeDefaultVAT"
        Me.CheckBoxIncludeDefaultVAT.Size = New System.Drawing.Size(186, 17)
        Me.CheckBoxIncludeDefaultVAT.TabIndex = 949
        Me.CheckBoxIncludeDefaultVAT.Text = "Include VAT/GST from item setup"
        Me.CheckBoxIncludeDefaultVAT.UseVisualStyleBackColor = True
        Me.CheckBoxIncludeDefaultVAT.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Prepared By"
        Me.DataGridViewTextBoxColumn28.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 125
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "From"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'TextBoxItemCode
        '
        Me.TextBoxItemCode.AcceptsReturn = True
        Me.TextBoxItemCode.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemCode.Location = New System.Drawing.Point(196, 95)
        Me.TextBoxItemCode.MaxLength = 100
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.TextBoxItemCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCode.Size = New System.Drawing.Size(100, 24)
        Me.TextBoxItemCode.TabIndex = 956
        Me.TextBoxItemCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Requisition No"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 125
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(712, 561)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 35)
        Me.btnSave.TabIndex = 926
        Me.btnSave.Text = "&Save"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(13, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 16)
        Me.Label5.TabIndex = 958
        Me.Label5.Text = "Return To"
        '
        'CheckBoxRounding
        '
        Me.CheckBoxRounding.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRounding.AutoSize = True
        Me.CheckBoxRounding.Checked = True
        Me.CheckBoxRounding.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxRounding.Location = New System.Drawing.Point(743, 99)
        Me.CheckBoxRounding.Name = "CheckBoxRounding"
        Me.CheckBoxRounding.Size = New System.Drawing.Size(72, 17)
        Me.CheckBoxRounding.TabIndex = 948
        Me.CheckBoxRounding.Text = "Rounding"
        Me.CheckBoxRounding.UseVisualStyleBackColor = True
        Me.CheckBoxRounding.Visible = False
        '
        'TextBoxVATPercent
        '
        Me.TextBoxVATPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVATPercent.Location = New System.Drawing.Point(680, 98)
        Me.TextBoxVATPercent.Name = "TextBoxVATPercent"
        Me.TextBoxVATPercent.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxVATPercent.TabIndex = 947
        Me.TextBoxVATPercent.Text = "0"
        Me.TextBoxVATPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxVATPercent.Visible = False
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(18, 154)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 944
        Me.ComboBoxProductName.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(471, 534)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 16)
        Me.Label1.TabIndex = 946
        Me.Label1.Text = "Total Cost Price"
        '
        'LabelChallanNo
        '
        Me.LabelChallanNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelChallanNo.AutoSize = True
        Me.LabelChallanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelChallanNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelChallanNo.Location = New System.Drawing.Point(13, 571)
        Me.LabelChallanNo.Name = "LabelChallanNo"
        Me.LabelChallanNo.Size = New System.Drawing.Size(72, 16)
        Me.LabelChallanNo.TabIndex = 941
        Me.LabelChallanNo.Text = "Invoice No"
        '
        'TextBoxChallanNo
        '
        Me.TextBoxChallanNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxChallanNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChallanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxChallanNo.Location = New System.Drawing.Point(88, 568)
        Me.TextBoxChallanNo.MaxLength = 100
        Me.TextBoxChallanNo.Name = "TextBoxChallanNo"
        Me.TextBoxChallanNo.Size = New System.Drawing.Size(146, 22)
        Me.TextBoxChallanNo.TabIndex = 940
        '
        'ComboBoxReturnTo
        '
        Me.ComboBoxReturnTo.AccessibleDescription = ""
        Me.ComboBoxReturnTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReturnTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReturnTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReturnTo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxReturnTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxReturnTo.FormattingEnabled = True
        Me.ComboBoxReturnTo.Items.AddRange(New Object() {"Central", "Warehouse 2", "Warehouse 3"})
        Me.ComboBoxReturnTo.Location = New System.Drawing.Point(98, 60)
        Me.ComboBoxReturnTo.Name = "ComboBoxReturnTo"
        Me.ComboBoxReturnTo.Size = New System.Drawing.Size(186, 21)
        Me.ComboBoxReturnTo.Sorted = True
        Me.ComboBoxReturnTo.TabIndex = 938
        '
        'ButtonPrintBill
        '
        Me.ButtonPrintBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonPrintBill.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPrintBill.Location = New System.Drawing.Point(240, 561)
        Me.ButtonPrintBill.Name = "ButtonPrintBill"
        Me.ButtonPrintBill.Size = New System.Drawing.Size(97, 35)
        Me.ButtonPrintBill.TabIndex = 942
        Me.ButtonPrintBill.Text = "Show"
        '
        'LabelTransferTo
        '
        Me.LabelTransferTo.AutoSize = True
        Me.LabelTransferTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelTransferTo.ForeColor = System.Drawing.Color.Navy
        Me.LabelTransferTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTransferTo.Location = New System.Drawing.Point(230, 35)
        Me.LabelTransferTo.Name = "LabelTransferTo"
        Me.LabelTransferTo.Size = New System.Drawing.Size(0, 16)
        Me.LabelTransferTo.TabIndex = 939
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxRemarks.Location = New System.Drawing.Point(73, 530)
        Me.TextBoxRemarks.MaxLength = 100
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(394, 22)
        Me.TextBoxRemarks.TabIndex = 932
        '
        'ButtonShow
        '
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(240, 97)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(93, 24)
        Me.ButtonShow.TabIndex = 937
        Me.ButtonShow.Text = "&Show"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(93, 73)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(121, 22)
        Me.DTPTo.TabIndex = 936
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateTo.Location = New System.Drawing.Point(14, 76)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(57, 16)
        Me.LabelDateTo.TabIndex = 935
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(93, 50)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(121, 22)
        Me.DTPFrom.TabIndex = 934
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateFrom.Location = New System.Drawing.Point(14, 53)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(71, 16)
        Me.LabelDateFrom.TabIndex = 933
        Me.LabelDateFrom.Text = "Date From"
        '
        'DateTimePickerConsumeTime
        '
        Me.DateTimePickerConsumeTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerConsumeTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerConsumeTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerConsumeTime.Location = New System.Drawing.Point(202, 32)
        Me.DateTimePickerConsumeTime.Name = "DateTimePickerConsumeTime"
        Me.DateTimePickerConsumeTime.Size = New System.Drawing.Size(82, 22)
        Me.DateTimePickerConsumeTime.TabIndex = 931
        '
        'DateTimePickerReturnDate
        '
        Me.DateTimePickerReturnDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DateTimePickerReturnDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerReturnDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerReturnDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerReturnDate.Location = New System.Drawing.Point(98, 32)
        Me.DateTimePickerReturnDate.Name = "DateTimePickerReturnDate"
        Me.DateTimePickerReturnDate.Size = New System.Drawing.Size(103, 22)
        Me.DateTimePickerReturnDate.TabIndex = 929
        '
        'LabelDeliveryOn
        '
        Me.LabelDeliveryOn.AutoSize = True
        Me.LabelDeliveryOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDeliveryOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDeliveryOn.Location = New System.Drawing.Point(13, 35)
        Me.LabelDeliveryOn.Name = "LabelDeliveryOn"
        Me.LabelDeliveryOn.Size = New System.Drawing.Size(79, 16)
        Me.LabelDeliveryOn.TabIndex = 930
        Me.LabelDeliveryOn.Text = "Return Date"
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelRemarks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRemarks.Location = New System.Drawing.Point(8, 531)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(63, 16)
        Me.LabelRemarks.TabIndex = 928
        Me.LabelRemarks.Text = "Remarks"
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(114, 101)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 957
        Me.LabelItem.Text = "Item Code:"
        '
        'LabelRemoveItem
        '
        Me.LabelRemoveItem.AutoSize = True
        Me.LabelRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRemoveItem.Location = New System.Drawing.Point(13, 101)
        Me.LabelRemoveItem.Name = "LabelRemoveItem"
        Me.LabelRemoveItem.Size = New System.Drawing.Size(81, 13)
        Me.LabelRemoveItem.TabIndex = 955
        Me.LabelRemoveItem.Text = "Remove Item"
        '
        'TextBoxREF_NUMBER
        '
        Me.TextBoxREF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxREF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxREF_NUMBER.Location = New System.Drawing.Point(399, 59)
        Me.TextBoxREF_NUMBER.MaxLength = 100
        Me.TextBoxREF_NUMBER.Name = "TextBoxREF_NUMBER"
        Me.TextBoxREF_NUMBER.Size = New System.Drawing.Size(142, 22)
        Me.TextBoxREF_NUMBER.TabIndex = 954
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(299, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 16)
        Me.Label3.TabIndex = 953
        Me.Label3.Text = "Reference No."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(13, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 16)
        Me.Label2.TabIndex = 952
        Me.Label2.Text = "Department"
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn11.HeaderText = "CHALLAN_NUMBER"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle30.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn9.HeaderText = "STYLE"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "NAME"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'ComboBoxDepartment
        '
        Me.ComboBoxDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepartment.Enabled = False
        Me.ComboBoxDepartment.FormattingEnabled = True
        Me.ComboBoxDepartment.Items.AddRange(New Object() {"Department 1", "Department 2", "Department 3"})
        Me.ComboBoxDepartment.Location = New System.Drawing.Point(98, 7)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.ComboBoxDepartment.Size = New System.Drawing.Size(186, 21)
        Me.ComboBoxDepartment.Sorted = True
        Me.ComboBoxDepartment.TabIndex = 951
        '
        'LabelDepartment
        '
        Me.LabelDepartment.AutoSize = True
        Me.LabelDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelDepartment.ForeColor = System.Drawing.Color.Navy
        Me.LabelDepartment.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDepartment.Location = New System.Drawing.Point(297, 11)
        Me.LabelDepartment.Name = "LabelDepartment"
        Me.LabelDepartment.Size = New System.Drawing.Size(0, 16)
        Me.LabelDepartment.TabIndex = 963
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ButtonClearAll)
        Me.GroupBox1.Controls.Add(Me.DTPFrom)
        Me.GroupBox1.Controls.Add(Me.LabelDateFrom)
        Me.GroupBox1.Controls.Add(Me.LabelDateTo)
        Me.GroupBox1.Controls.Add(Me.CheckBoxPadPrint)
        Me.GroupBox1.Controls.Add(Me.DTPTo)
        Me.GroupBox1.Controls.Add(Me.ButtonShow)
        Me.GroupBox1.Controls.Add(Me.DataGridViewMaterialReceive)
        Me.GroupBox1.Controls.Add(Me.ButtonPrintBill)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TextBoxChallanNo)
        Me.GroupBox1.Controls.Add(Me.TextBoxInvNo)
        Me.GroupBox1.Controls.Add(Me.LabelChallanNo)
        Me.GroupBox1.Location = New System.Drawing.Point(815, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(343, 603)
        Me.GroupBox1.TabIndex = 964
        Me.GroupBox1.TabStop = False
        '
        'ButtonClearAll
        '
        Me.ButtonClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonClearAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonClearAll.Location = New System.Drawing.Point(92, 14)
        Me.ButtonClearAll.Name = "ButtonClearAll"
        Me.ButtonClearAll.Size = New System.Drawing.Size(122, 28)
        Me.ButtonClearAll.TabIndex = 963
        Me.ButtonClearAll.Text = "Clear All"
        '
        'SN
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle31
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        '
        'ProductCode
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProductCode.DefaultCellStyle = DataGridViewCellStyle32
        Me.ProductCode.HeaderText = "Code"
        Me.ProductCode.MinimumWidth = 6
        Me.ProductCode.Name = "ProductCode"
        Me.ProductCode.ReadOnly = True
        Me.ProductCode.Width = 80
        '
        'ProductCodeSearch
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle33
        Me.ProductCodeSearch.HeaderText = "Search"
        Me.ProductCodeSearch.MinimumWidth = 6
        Me.ProductCodeSearch.Name = "ProductCodeSearch"
        Me.ProductCodeSearch.Width = 80
        '
        'dgvProductName
        '
        Me.dgvProductName.HeaderText = "Name"
        Me.dgvProductName.MinimumWidth = 6
        Me.dgvProductName.Name = "dgvProductName"
        Me.dgvProductName.Width = 200
        '
        'Qty
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle34
        Me.Qty.HeaderText = "Qty"
        Me.Qty.MinimumWidth = 6
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 60
        '
        'Stock
        '
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Stock.DefaultCellStyle = DataGridViewCellStyle35
        Me.Stock.HeaderText = "Stock"
        Me.Stock.MinimumWidth = 6
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        Me.Stock.Width = 60
        '
        'Weight
        '
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Weight.DefaultCellStyle = DataGridViewCellStyle36
        Me.Weight.HeaderText = "Weight"
        Me.Weight.MinimumWidth = 6
        Me.Weight.Name = "Weight"
        Me.Weight.Width = 60
        '
        'ItemStockInHandWeight
        '
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ItemStockInHandWeight.DefaultCellStyle = DataGridViewCellStyle37
        Me.ItemStockInHandWeight.HeaderText = "Stock Weight"
        Me.ItemStockInHandWeight.MinimumWidth = 6
        Me.ItemStockInHandWeight.Name = "ItemStockInHandWeight"
        Me.ItemStockInHandWeight.ReadOnly = True
        Me.ItemStockInHandWeight.Width = 70
        '
        'dgvSize
        '
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvSize.DefaultCellStyle = DataGridViewCellStyle38
        Me.dgvSize.HeaderText = "Size"
        Me.dgvSize.MinimumWidth = 6
        Me.dgvSize.Name = "dgvSize"
        Me.dgvSize.Width = 70
        '
        'ItemStockInHandSize
        '
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ItemStockInHandSize.DefaultCellStyle = DataGridViewCellStyle39
        Me.ItemStockInHandSize.HeaderText = "Stock Size"
        Me.ItemStockInHandSize.MinimumWidth = 6
        Me.ItemStockInHandSize.Name = "ItemStockInHandSize"
        Me.ItemStockInHandSize.ReadOnly = True
        Me.ItemStockInHandSize.Width = 70
        '
        'Batch
        '
        Me.Batch.HeaderText = "Batch /Lot"
        Me.Batch.MinimumWidth = 6
        Me.Batch.Name = "Batch"
        Me.Batch.Width = 50
        '
        'ItemThickness
        '
        Me.ItemThickness.HeaderText = "Thickness"
        Me.ItemThickness.MinimumWidth = 6
        Me.ItemThickness.Name = "ItemThickness"
        Me.ItemThickness.Width = 80
        '
        'ItemCategory
        '
        Me.ItemCategory.HeaderText = "Category"
        Me.ItemCategory.MinimumWidth = 6
        Me.ItemCategory.Name = "ItemCategory"
        Me.ItemCategory.Width = 60
        '
        'ItemGrade
        '
        Me.ItemGrade.HeaderText = "Grade"
        Me.ItemGrade.MinimumWidth = 6
        Me.ItemGrade.Name = "ItemGrade"
        Me.ItemGrade.Width = 40
        '
        'ExpireDate
        '
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.ExpireDate.MinimumWidth = 6
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpireDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ExpireDate.Width = 70
        '
        'UnitPrice
        '
        DataGridViewCellStyle40.NullValue = Nothing
        Me.UnitPrice.DefaultCellStyle = DataGridViewCellStyle40
        Me.UnitPrice.HeaderText = "Unit (T.P.)"
        Me.UnitPrice.MinimumWidth = 6
        Me.UnitPrice.Name = "UnitPrice"
        Me.UnitPrice.Width = 70
        '
        'TotalCostPrice
        '
        Me.TotalCostPrice.HeaderText = "Total Cost"
        Me.TotalCostPrice.MinimumWidth = 6
        Me.TotalCostPrice.Name = "TotalCostPrice"
        Me.TotalCostPrice.Width = 80
        '
        'UnitSalePrice
        '
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitSalePrice.DefaultCellStyle = DataGridViewCellStyle41
        Me.UnitSalePrice.HeaderText = "Unit (S.P.)"
        Me.UnitSalePrice.MinimumWidth = 6
        Me.UnitSalePrice.Name = "UnitSalePrice"
        Me.UnitSalePrice.ReadOnly = True
        Me.UnitSalePrice.Width = 80
        '
        'UnitVATP
        '
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitVATP.DefaultCellStyle = DataGridViewCellStyle42
        Me.UnitVATP.HeaderText = "Unit VAT /GST%"
        Me.UnitVATP.MinimumWidth = 6
        Me.UnitVATP.Name = "UnitVATP"
        Me.UnitVATP.ReadOnly = True
        Me.UnitVATP.Visible = False
        Me.UnitVATP.Width = 75
        '
        'UnitVAT
        '
        Me.UnitVAT.HeaderText = "VAT /GST"
        Me.UnitVAT.MinimumWidth = 6
        Me.UnitVAT.Name = "UnitVAT"
        Me.UnitVAT.Visible = False
        Me.UnitVAT.Width = 60
        '
        'TotalSalePrice
        '
        Me.TotalSalePrice.HeaderText = "Total (S.P.)"
        Me.TotalSalePrice.MinimumWidth = 6
        Me.TotalSalePrice.Name = "TotalSalePrice"
        Me.TotalSalePrice.Visible = False
        Me.TotalSalePrice.Width = 80
        '
        'TotalPrice
        '
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle43.NullValue = Nothing
        Me.TotalPrice.DefaultCellStyle = DataGridViewCellStyle43
        Me.TotalPrice.HeaderText = "Total (T.P.)"
        Me.TotalPrice.MinimumWidth = 6
        Me.TotalPrice.Name = "TotalPrice"
        Me.TotalPrice.ReadOnly = True
        Me.TotalPrice.Visible = False
        Me.TotalPrice.Width = 80
        '
        'scm_DepartmentItemReturn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1160, 603)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabelDepartment)
        Me.Controls.Add(Me.TextBoxTotalCostPrice)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.CheckBoxAutoVatP)
        Me.Controls.Add(Me.CheckBoxIncludeDefaultVAT)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckBoxRounding)
        Me.Controls.Add(Me.TextBoxVATPercent)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxReturnTo)
        Me.Controls.Add(Me.LabelTransferTo)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.DateTimePickerConsumeTime)
        Me.Controls.Add(Me.DateTimePickerReturnDate)
        Me.Controls.Add(Me.LabelDeliveryOn)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.LabelRemoveItem)
        Me.Controls.Add(Me.TextBoxREF_NUMBER)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxDepartment)
        Me.Name = "scm_DepartmentItemReturn"
        Me.Text = "scm_DepartmentItemReturn"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
