Partial Class scm_Items
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonClearAll = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CheckBoxItemActive = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxItemSalesPrice = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxItemUnitVatP = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxUnitCost = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxItemDescription = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxItemName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemNameDisplay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemStyle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemUnitCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemUnitVatP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemSalesPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ItemSupplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingStockWarehouse2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingStockWarehouse3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingWeightWarehouse2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingWeightWarehouse3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingSizeWarehouse2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingSizeWarehouse3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemWarehouse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCostCalculationType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemTotalUnitCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemChartofAccounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemBeginingPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxItemCategory = New System.Windows.Forms.ComboBox()
        Me.ComboBoxItemUnit = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxItemNameDisplay = New System.Windows.Forms.TextBox()
        Me.ComboBoxItemStyle = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxItemSupplier = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxItemBeginingStock = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ButtonShowAllProduct = New System.Windows.Forms.Button()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ComboBoxItemType = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxItemBeginingStockWarehouse2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxItemBeginingStockWarehouse3 = New System.Windows.Forms.TextBox()
        Me.TextBoxItemBeginingWeightWarehouse3 = New System.Windows.Forms.TextBox()
        Me.TextBoxItemBeginingWeightWarehouse2 = New System.Windows.Forms.TextBox()
        Me.TextBoxItemBeginingWeight = New System.Windows.Forms.TextBox()
        Me.LabelQty = New System.Windows.Forms.Label()
        Me.LabelWeight = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelSize = New System.Windows.Forms.Label()
        Me.TextBoxItemBeginingSizeWarehouse3 = New System.Windows.Forms.TextBox()
        Me.TextBoxItemBeginingSizeWarehouse2 = New System.Windows.Forms.TextBox()
        Me.TextBoxItemBeginingSize = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxItemWarehouse = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBoxItemDepartment = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBoxItemGrade = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBoxItemCostCalculationType = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxItemTotalUnitCost = New System.Windows.Forms.TextBox()
        Me.ComboBoxItemChartofAccounts = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBoxItemThickness = New System.Windows.Forms.ComboBox()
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
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxItemBeginingPrice = New System.Windows.Forms.TextBox()
        Me.ButtonUpdateStock = New System.Windows.Forms.Button()
        Me.ComboBoxItemSubType = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBoxItemColor = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBoxItemBrand = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBoxItemModel = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBoxItemSize = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBoxItemLocation = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBoxItemAccountsGroup = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBoxItemCount = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBoxReOrderLevel1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBoxReOrderLevel2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxItemSourceType = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBoxItemGroup = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBoxItemSubGroup = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBoxItemSerialNo = New System.Windows.Forms.TextBox()
        Me.ComboBoxItemManufacturer = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBoxItemOrigin = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBoxItemLength = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBoxItemWidth = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBoxItemHeight = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBoxItemWeight = New System.Windows.Forms.TextBox()
        Me.ComboBoxItemLengthType = New System.Windows.Forms.ComboBox()
        Me.ComboBoxItemWidthType = New System.Windows.Forms.ComboBox()
        Me.ComboBoxItemHeightType = New System.Windows.Forms.ComboBox()
        Me.ComboBoxItemWeightType = New System.Windows.Forms.ComboBox()
        Me.LabelDepartmentName = New System.Windows.Forms.Label()
        Me.ButtonPrintLabel = New System.Windows.Forms.Button()
        Me.CheckBoxShowReport = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonClearAll
        '
        Me.ButtonClearAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClearAll.Location = New System.Drawing.Point(480, 490)
        Me.ButtonClearAll.Name = "ButtonClearAll"
        Me.ButtonClearAll.Size = New System.Drawing.Size(75, 24)
        Me.ButtonClearAll.TabIndex = 89
        Me.ButtonClearAll.Text = "Clear All"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(184, 273)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 103
        Me.Label12.Text = "%"
        '
        'CheckBoxItemActive
        '
        Me.CheckBoxItemActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxItemActive.AutoSize = True
        Me.CheckBoxItemActive.Location = New System.Drawing.Point(570, 445)
        Me.CheckBoxItemActive.Name = "CheckBoxItemActive"
        Me.CheckBoxItemActive.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxItemActive.TabIndex = 86
        Me.CheckBoxItemActive.Text = "Active"
        Me.CheckBoxItemActive.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 298)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "Sales Price"
        '
        'TextBoxItemSalesPrice
        '
        Me.TextBoxItemSalesPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemSalesPrice.Location = New System.Drawing.Point(91, 294)
        Me.TextBoxItemSalesPrice.MaxLength = 100
        Me.TextBoxItemSalesPrice.Name = "TextBoxItemSalesPrice"
        Me.TextBoxItemSalesPrice.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxItemSalesPrice.TabIndex = 85
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 273)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "VAT"
        '
        'TextBoxItemUnitVatP
        '
        Me.TextBoxItemUnitVatP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemUnitVatP.Location = New System.Drawing.Point(91, 269)
        Me.TextBoxItemUnitVatP.MaxLength = 100
        Me.TextBoxItemUnitVatP.Name = "TextBoxItemUnitVatP"
        Me.TextBoxItemUnitVatP.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxItemUnitVatP.TabIndex = 83
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 246)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Unit Cost"
        '
        'TextBoxUnitCost
        '
        Me.TextBoxUnitCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxUnitCost.Location = New System.Drawing.Point(91, 242)
        Me.TextBoxUnitCost.MaxLength = 100
        Me.TextBoxUnitCost.Name = "TextBoxUnitCost"
        Me.TextBoxUnitCost.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxUnitCost.TabIndex = 82
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "Description"
        '
        'TextBoxItemDescription
        '
        Me.TextBoxItemDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemDescription.Location = New System.Drawing.Point(91, 86)
        Me.TextBoxItemDescription.MaxLength = 100
        Me.TextBoxItemDescription.Multiline = True
        Me.TextBoxItemDescription.Name = "TextBoxItemDescription"
        Me.TextBoxItemDescription.Size = New System.Drawing.Size(276, 36)
        Me.TextBoxItemDescription.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 95
        Me.Label2.Text = "Item Name"
        '
        'TextBoxItemName
        '
        Me.TextBoxItemName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemName.Location = New System.Drawing.Point(91, 31)
        Me.TextBoxItemName.MaxLength = 100
        Me.TextBoxItemName.Name = "TextBoxItemName"
        Me.TextBoxItemName.Size = New System.Drawing.Size(276, 20)
        Me.TextBoxItemName.TabIndex = 78
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(634, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 474)
        Me.Label14.TabIndex = 94
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemCode, Me.ItemName, Me.ItemNameDisplay, Me.ItemType, Me.ItemDescription, Me.ItemCategory, Me.ItemStyle, Me.ItemThickness, Me.ItemUnit, Me.ItemUnitCost, Me.ItemUnitVatP, Me.ItemSalesPrice, Me.ItemActive, Me.ItemSupplier, Me.ItemBeginingStock, Me.ItemBeginingStockWarehouse2, Me.ItemBeginingStockWarehouse3, Me.ItemBeginingWeight, Me.ItemBeginingWeightWarehouse2, Me.ItemBeginingWeightWarehouse3, Me.ItemBeginingSize, Me.ItemBeginingSizeWarehouse2, Me.ItemBeginingSizeWarehouse3, Me.ItemWarehouse, Me.ItemDepartment, Me.ItemGrade, Me.ItemCostCalculationType, Me.ItemTotalUnitCost, Me.ItemChartofAccounts, Me.ItemBeginingPrice})
        Me.DataGridView1.Location = New System.Drawing.Point(642, 50)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(334, 234)
        Me.DataGridView1.TabIndex = 90
        '
        'ItemCode
        '
        Me.ItemCode.HeaderText = "Item Code"
        Me.ItemCode.Name = "ItemCode"
        Me.ItemCode.ReadOnly = True
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "Item Name"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.ReadOnly = True
        '
        'ItemNameDisplay
        '
        Me.ItemNameDisplay.HeaderText = "Display Name"
        Me.ItemNameDisplay.Name = "ItemNameDisplay"
        Me.ItemNameDisplay.ReadOnly = True
        '
        'ItemType
        '
        Me.ItemType.HeaderText = "Type"
        Me.ItemType.Name = "ItemType"
        Me.ItemType.ReadOnly = True
        '
        'ItemDescription
        '
        Me.ItemDescription.HeaderText = "Description"
        Me.ItemDescription.Name = "ItemDescription"
        Me.ItemDescription.ReadOnly = True
        '
        'ItemCategory
        '
        Me.ItemCategory.HeaderText = "Category"
        Me.ItemCategory.Name = "ItemCategory"
        Me.ItemCategory.ReadOnly = True
        '
        'ItemStyle
        '
        Me.ItemStyle.HeaderText = "Style"
        Me.ItemStyle.Name = "ItemStyle"
        Me.ItemStyle.ReadOnly = True
        '
        'ItemThickness
        '
        Me.ItemThickness.HeaderText = "Thickness"
        Me.ItemThickness.Name = "ItemThickness"
        Me.ItemThickness.ReadOnly = True
        '
        'ItemUnit
        '
        Me.ItemUnit.HeaderText = "Unit"
        Me.ItemUnit.Name = "ItemUnit"
        Me.ItemUnit.ReadOnly = True
        '
        'ItemUnitCost
        '
        Me.ItemUnitCost.HeaderText = "Unit Cost"
        Me.ItemUnitCost.Name = "ItemUnitCost"
        Me.ItemUnitCost.ReadOnly = True
        '
        'ItemUnitVatP
        '
        Me.ItemUnitVatP.HeaderText = "Vat(%)"
        Me.ItemUnitVatP.Name = "ItemUnitVatP"
        Me.ItemUnitVatP.ReadOnly = True
        '
        'ItemSalesPrice
        '
        Me.ItemSalesPrice.HeaderText = "Price"
        Me.ItemSalesPrice.Name = "ItemSalesPrice"
        Me.ItemSalesPrice.ReadOnly = True
        '
        'ItemActive
        '
        Me.ItemActive.HeaderText = "Active"
        Me.ItemActive.Name = "ItemActive"
        Me.ItemActive.ReadOnly = True
        Me.ItemActive.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ItemActive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ItemSupplier
        '
        Me.ItemSupplier.HeaderText = "Supplier"
        Me.ItemSupplier.Name = "ItemSupplier"
        Me.ItemSupplier.ReadOnly = True
        '
        'ItemBeginingStock
        '
        Me.ItemBeginingStock.HeaderText = "Beg. Stock"
        Me.ItemBeginingStock.Name = "ItemBeginingStock"
        Me.ItemBeginingStock.ReadOnly = True
        '
        'ItemBeginingStockWarehouse2
        '
        Me.ItemBeginingStockWarehouse2.HeaderText = "Beg. Stock 2"
        Me.ItemBeginingStockWarehouse2.Name = "ItemBeginingStockWarehouse2"
        Me.ItemBeginingStockWarehouse2.ReadOnly = True
        '
        'ItemBeginingStockWarehouse3
        '
        Me.ItemBeginingStockWarehouse3.HeaderText = "Beg. Stock 3"
        Me.ItemBeginingStockWarehouse3.Name = "ItemBeginingStockWarehouse3"
        Me.ItemBeginingStockWarehouse3.ReadOnly = True
        '
        'ItemBeginingWeight
        '
        Me.ItemBeginingWeight.HeaderText = "Beg. Wt"
        Me.ItemBeginingWeight.Name = "ItemBeginingWeight"
        Me.ItemBeginingWeight.ReadOnly = True
        '
        'ItemBeginingWeightWarehouse2
        '
        Me.ItemBeginingWeightWarehouse2.HeaderText = "Beg. Wt2"
        Me.ItemBeginingWeightWarehouse2.Name = "ItemBeginingWeightWarehouse2"
        Me.ItemBeginingWeightWarehouse2.ReadOnly = True
        '
        'ItemBeginingWeightWarehouse3
        '
        Me.ItemBeginingWeightWarehouse3.HeaderText = "Beg. Wt3"
        Me.ItemBeginingWeightWarehouse3.Name = "ItemBeginingWeightWarehouse3"
        Me.ItemBeginingWeightWarehouse3.ReadOnly = True
        '
        'ItemBeginingSize
        '
        Me.ItemBeginingSize.HeaderText = "Beg. Size"
        Me.ItemBeginingSize.Name = "ItemBeginingSize"
        Me.ItemBeginingSize.ReadOnly = True
        '
        'ItemBeginingSizeWarehouse2
        '
        Me.ItemBeginingSizeWarehouse2.HeaderText = "Beg. Size 2"
        Me.ItemBeginingSizeWarehouse2.Name = "ItemBeginingSizeWarehouse2"
        Me.ItemBeginingSizeWarehouse2.ReadOnly = True
        '
        'ItemBeginingSizeWarehouse3
        '
        Me.ItemBeginingSizeWarehouse3.HeaderText = "Beg. Size 3"
        Me.ItemBeginingSizeWarehouse3.Name = "ItemBeginingSizeWarehouse3"
        Me.ItemBeginingSizeWarehouse3.ReadOnly = True
        '
        'ItemWarehouse
        '
        Me.ItemWarehouse.HeaderText = "Warehouse"
        Me.ItemWarehouse.Name = "ItemWarehouse"
        Me.ItemWarehouse.ReadOnly = True
        '
        'ItemDepartment
        '
        Me.ItemDepartment.HeaderText = "Department"
        Me.ItemDepartment.Name = "ItemDepartment"
        Me.ItemDepartment.ReadOnly = True
        '
        'ItemGrade
        '
        Me.ItemGrade.HeaderText = "Grade"
        Me.ItemGrade.Name = "ItemGrade"
        Me.ItemGrade.ReadOnly = True
        '
        'ItemCostCalculationType
        '
        Me.ItemCostCalculationType.HeaderText = "Cal. Type"
        Me.ItemCostCalculationType.Name = "ItemCostCalculationType"
        Me.ItemCostCalculationType.ReadOnly = True
        '
        'ItemTotalUnitCost
        '
        Me.ItemTotalUnitCost.HeaderText = "Total U.Cost."
        Me.ItemTotalUnitCost.Name = "ItemTotalUnitCost"
        Me.ItemTotalUnitCost.ReadOnly = True
        '
        'ItemChartofAccounts
        '
        Me.ItemChartofAccounts.HeaderText = "Chart of Accounts"
        Me.ItemChartofAccounts.Name = "ItemChartofAccounts"
        Me.ItemChartofAccounts.ReadOnly = True
        '
        'ItemBeginingPrice
        '
        Me.ItemBeginingPrice.HeaderText = "Begining Price"
        Me.ItemBeginingPrice.Name = "ItemBeginingPrice"
        Me.ItemBeginingPrice.ReadOnly = True
        '
        'ComboBoxItemCategory
        '
        Me.ComboBoxItemCategory.AccessibleDescription = ""
        Me.ComboBoxItemCategory.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemCategory.FormattingEnabled = True
        Me.ComboBoxItemCategory.Location = New System.Drawing.Point(91, 129)
        Me.ComboBoxItemCategory.Name = "ComboBoxItemCategory"
        Me.ComboBoxItemCategory.Size = New System.Drawing.Size(206, 21)
        Me.ComboBoxItemCategory.Sorted = True
        Me.ComboBoxItemCategory.TabIndex = 80
        '
        'ComboBoxItemUnit
        '
        Me.ComboBoxItemUnit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemUnit.FormattingEnabled = True
        Me.ComboBoxItemUnit.Location = New System.Drawing.Point(91, 213)
        Me.ComboBoxItemUnit.Name = "ComboBoxItemUnit"
        Me.ComboBoxItemUnit.Size = New System.Drawing.Size(91, 21)
        Me.ComboBoxItemUnit.TabIndex = 81
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Location = New System.Drawing.Point(561, 490)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 24)
        Me.btnSave.TabIndex = 88
        Me.btnSave.Text = "&Save"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 93
        Me.Label9.Text = "Category"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 92
        Me.Label8.Text = "Item Code"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 217)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "Unit"
        '
        'TextBoxItemCode
        '
        Me.TextBoxItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCode.Location = New System.Drawing.Point(91, 5)
        Me.TextBoxItemCode.MaxLength = 100
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.TextBoxItemCode.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxItemCode.TabIndex = 77
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 106
        Me.Label11.Text = "Display Name"
        '
        'TextBoxItemNameDisplay
        '
        Me.TextBoxItemNameDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemNameDisplay.Location = New System.Drawing.Point(91, 58)
        Me.TextBoxItemNameDisplay.MaxLength = 100
        Me.TextBoxItemNameDisplay.Name = "TextBoxItemNameDisplay"
        Me.TextBoxItemNameDisplay.Size = New System.Drawing.Size(276, 20)
        Me.TextBoxItemNameDisplay.TabIndex = 105
        '
        'ComboBoxItemStyle
        '
        Me.ComboBoxItemStyle.AccessibleDescription = ""
        Me.ComboBoxItemStyle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemStyle.FormattingEnabled = True
        Me.ComboBoxItemStyle.Location = New System.Drawing.Point(91, 157)
        Me.ComboBoxItemStyle.Name = "ComboBoxItemStyle"
        Me.ComboBoxItemStyle.Size = New System.Drawing.Size(206, 21)
        Me.ComboBoxItemStyle.Sorted = True
        Me.ComboBoxItemStyle.TabIndex = 107
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 108
        Me.Label6.Text = "Style"
        '
        'ComboBoxItemSupplier
        '
        Me.ComboBoxItemSupplier.AccessibleDescription = ""
        Me.ComboBoxItemSupplier.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemSupplier.FormattingEnabled = True
        Me.ComboBoxItemSupplier.Location = New System.Drawing.Point(91, 185)
        Me.ComboBoxItemSupplier.Name = "ComboBoxItemSupplier"
        Me.ComboBoxItemSupplier.Size = New System.Drawing.Size(276, 21)
        Me.ComboBoxItemSupplier.Sorted = True
        Me.ComboBoxItemSupplier.TabIndex = 109
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 189)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 110
        Me.Label13.Text = "Supplier"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 13)
        Me.Label15.TabIndex = 112
        Me.Label15.Text = "Warehouse 1 (Central)"
        '
        'TextBoxItemBeginingStock
        '
        Me.TextBoxItemBeginingStock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingStock.Location = New System.Drawing.Point(119, 31)
        Me.TextBoxItemBeginingStock.MaxLength = 100
        Me.TextBoxItemBeginingStock.Name = "TextBoxItemBeginingStock"
        Me.TextBoxItemBeginingStock.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxItemBeginingStock.TabIndex = 111
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(0, 473)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(987, 2)
        Me.Label16.TabIndex = 638
        '
        'ButtonShowAllProduct
        '
        Me.ButtonShowAllProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShowAllProduct.Location = New System.Drawing.Point(756, 18)
        Me.ButtonShowAllProduct.Name = "ButtonShowAllProduct"
        Me.ButtonShowAllProduct.Size = New System.Drawing.Size(56, 23)
        Me.ButtonShowAllProduct.TabIndex = 641
        Me.ButtonShowAllProduct.Text = "Show All"
        Me.ButtonShowAllProduct.UseVisualStyleBackColor = True
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(817, 4)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(163, 43)
        Me.GroupBoxSearch.TabIndex = 640
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(3, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(154, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'ComboBoxItemType
        '
        Me.ComboBoxItemType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxItemType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemType.FormattingEnabled = True
        Me.ComboBoxItemType.Items.AddRange(New Object() {"", "Accessories", "Raw Material"})
        Me.ComboBoxItemType.Location = New System.Drawing.Point(450, 51)
        Me.ComboBoxItemType.Name = "ComboBoxItemType"
        Me.ComboBoxItemType.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemType.TabIndex = 642
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(375, 55)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 643
        Me.Label17.Text = "Type"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 58)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 13)
        Me.Label18.TabIndex = 645
        Me.Label18.Text = "Warehouse 2"
        '
        'TextBoxItemBeginingStockWarehouse2
        '
        Me.TextBoxItemBeginingStockWarehouse2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingStockWarehouse2.Location = New System.Drawing.Point(119, 54)
        Me.TextBoxItemBeginingStockWarehouse2.MaxLength = 100
        Me.TextBoxItemBeginingStockWarehouse2.Name = "TextBoxItemBeginingStockWarehouse2"
        Me.TextBoxItemBeginingStockWarehouse2.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxItemBeginingStockWarehouse2.TabIndex = 644
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 13)
        Me.Label19.TabIndex = 647
        Me.Label19.Text = "Warehouse 3"
        '
        'TextBoxItemBeginingStockWarehouse3
        '
        Me.TextBoxItemBeginingStockWarehouse3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingStockWarehouse3.Location = New System.Drawing.Point(119, 78)
        Me.TextBoxItemBeginingStockWarehouse3.MaxLength = 100
        Me.TextBoxItemBeginingStockWarehouse3.Name = "TextBoxItemBeginingStockWarehouse3"
        Me.TextBoxItemBeginingStockWarehouse3.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxItemBeginingStockWarehouse3.TabIndex = 646
        '
        'TextBoxItemBeginingWeightWarehouse3
        '
        Me.TextBoxItemBeginingWeightWarehouse3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingWeightWarehouse3.Location = New System.Drawing.Point(192, 78)
        Me.TextBoxItemBeginingWeightWarehouse3.MaxLength = 100
        Me.TextBoxItemBeginingWeightWarehouse3.Name = "TextBoxItemBeginingWeightWarehouse3"
        Me.TextBoxItemBeginingWeightWarehouse3.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxItemBeginingWeightWarehouse3.TabIndex = 650
        Me.TextBoxItemBeginingWeightWarehouse3.Text = "Count"
        '
        'TextBoxItemBeginingWeightWarehouse2
        '
        Me.TextBoxItemBeginingWeightWarehouse2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingWeightWarehouse2.Location = New System.Drawing.Point(192, 54)
        Me.TextBoxItemBeginingWeightWarehouse2.MaxLength = 100
        Me.TextBoxItemBeginingWeightWarehouse2.Name = "TextBoxItemBeginingWeightWarehouse2"
        Me.TextBoxItemBeginingWeightWarehouse2.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxItemBeginingWeightWarehouse2.TabIndex = 649
        '
        'TextBoxItemBeginingWeight
        '
        Me.TextBoxItemBeginingWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingWeight.Location = New System.Drawing.Point(192, 31)
        Me.TextBoxItemBeginingWeight.MaxLength = 100
        Me.TextBoxItemBeginingWeight.Name = "TextBoxItemBeginingWeight"
        Me.TextBoxItemBeginingWeight.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxItemBeginingWeight.TabIndex = 648
        '
        'LabelQty
        '
        Me.LabelQty.AutoSize = True
        Me.LabelQty.Location = New System.Drawing.Point(143, 13)
        Me.LabelQty.Name = "LabelQty"
        Me.LabelQty.Size = New System.Drawing.Size(23, 13)
        Me.LabelQty.TabIndex = 651
        Me.LabelQty.Text = "Qty"
        '
        'LabelWeight
        '
        Me.LabelWeight.AutoSize = True
        Me.LabelWeight.Location = New System.Drawing.Point(193, 13)
        Me.LabelWeight.Name = "LabelWeight"
        Me.LabelWeight.Size = New System.Drawing.Size(63, 13)
        Me.LabelWeight.TabIndex = 652
        Me.LabelWeight.Text = "Weight (Kg)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(375, 161)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 13)
        Me.Label23.TabIndex = 655
        Me.Label23.Text = "Thickness"
        '
        'LabelSize
        '
        Me.LabelSize.AutoSize = True
        Me.LabelSize.Location = New System.Drawing.Point(274, 13)
        Me.LabelSize.Name = "LabelSize"
        Me.LabelSize.Size = New System.Drawing.Size(55, 13)
        Me.LabelSize.TabIndex = 659
        Me.LabelSize.Text = "Size (Sqft)"
        '
        'TextBoxItemBeginingSizeWarehouse3
        '
        Me.TextBoxItemBeginingSizeWarehouse3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingSizeWarehouse3.Location = New System.Drawing.Point(267, 78)
        Me.TextBoxItemBeginingSizeWarehouse3.MaxLength = 100
        Me.TextBoxItemBeginingSizeWarehouse3.Name = "TextBoxItemBeginingSizeWarehouse3"
        Me.TextBoxItemBeginingSizeWarehouse3.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxItemBeginingSizeWarehouse3.TabIndex = 658
        '
        'TextBoxItemBeginingSizeWarehouse2
        '
        Me.TextBoxItemBeginingSizeWarehouse2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingSizeWarehouse2.Location = New System.Drawing.Point(267, 54)
        Me.TextBoxItemBeginingSizeWarehouse2.MaxLength = 100
        Me.TextBoxItemBeginingSizeWarehouse2.Name = "TextBoxItemBeginingSizeWarehouse2"
        Me.TextBoxItemBeginingSizeWarehouse2.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxItemBeginingSizeWarehouse2.TabIndex = 657
        '
        'TextBoxItemBeginingSize
        '
        Me.TextBoxItemBeginingSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingSize.Location = New System.Drawing.Point(267, 31)
        Me.TextBoxItemBeginingSize.MaxLength = 100
        Me.TextBoxItemBeginingSize.Name = "TextBoxItemBeginingSize"
        Me.TextBoxItemBeginingSize.Size = New System.Drawing.Size(71, 20)
        Me.TextBoxItemBeginingSize.TabIndex = 656
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemBeginingStock)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemBeginingStockWarehouse2)
        Me.GroupBox1.Controls.Add(Me.LabelSize)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemBeginingSizeWarehouse3)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemBeginingStockWarehouse3)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemBeginingSizeWarehouse2)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemBeginingSize)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemBeginingWeight)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemBeginingWeightWarehouse2)
        Me.GroupBox1.Controls.Add(Me.TextBoxItemBeginingWeightWarehouse3)
        Me.GroupBox1.Controls.Add(Me.LabelQty)
        Me.GroupBox1.Controls.Add(Me.LabelWeight)
        Me.GroupBox1.Location = New System.Drawing.Point(639, 339)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(341, 107)
        Me.GroupBox1.TabIndex = 662
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Begining Stock"
        '
        'ComboBoxItemWarehouse
        '
        Me.ComboBoxItemWarehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxItemWarehouse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemWarehouse.FormattingEnabled = True
        Me.ComboBoxItemWarehouse.Items.AddRange(New Object() {"Central", "Warehouse 2", "Warehouse 3"})
        Me.ComboBoxItemWarehouse.Location = New System.Drawing.Point(259, 5)
        Me.ComboBoxItemWarehouse.Name = "ComboBoxItemWarehouse"
        Me.ComboBoxItemWarehouse.Size = New System.Drawing.Size(108, 21)
        Me.ComboBoxItemWarehouse.TabIndex = 663
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(193, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 13)
        Me.Label20.TabIndex = 664
        Me.Label20.Text = "Warehouse"
        '
        'ComboBoxItemDepartment
        '
        Me.ComboBoxItemDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxItemDepartment.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemDepartment.FormattingEnabled = True
        Me.ComboBoxItemDepartment.Items.AddRange(New Object() {"", "Department 1", "Department 2", "Department 3"})
        Me.ComboBoxItemDepartment.Location = New System.Drawing.Point(450, 5)
        Me.ComboBoxItemDepartment.Name = "ComboBoxItemDepartment"
        Me.ComboBoxItemDepartment.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemDepartment.TabIndex = 665
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(375, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 13)
        Me.Label21.TabIndex = 666
        Me.Label21.Text = "Department"
        '
        'ComboBoxItemGrade
        '
        Me.ComboBoxItemGrade.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemGrade.FormattingEnabled = True
        Me.ComboBoxItemGrade.Location = New System.Drawing.Point(450, 131)
        Me.ComboBoxItemGrade.Name = "ComboBoxItemGrade"
        Me.ComboBoxItemGrade.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemGrade.TabIndex = 667
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(375, 135)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 668
        Me.Label22.Text = "Grade"
        '
        'ComboBoxItemCostCalculationType
        '
        Me.ComboBoxItemCostCalculationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxItemCostCalculationType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemCostCalculationType.FormattingEnabled = True
        Me.ComboBoxItemCostCalculationType.Items.AddRange(New Object() {"", "Qty", "Weight", "Size", "Meter", "Liter", "SFT", "Dozen", "Pair", "Roll", "Cone", "Pcs", "Kg"})
        Me.ComboBoxItemCostCalculationType.Location = New System.Drawing.Point(249, 213)
        Me.ComboBoxItemCostCalculationType.Name = "ComboBoxItemCostCalculationType"
        Me.ComboBoxItemCostCalculationType.Size = New System.Drawing.Size(118, 21)
        Me.ComboBoxItemCostCalculationType.TabIndex = 669
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(187, 217)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 670
        Me.Label24.Text = "Cost Type"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(203, 273)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(77, 13)
        Me.Label25.TabIndex = 672
        Me.Label25.Text = "Total Unit Cost"
        '
        'TextBoxItemTotalUnitCost
        '
        Me.TextBoxItemTotalUnitCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemTotalUnitCost.Location = New System.Drawing.Point(284, 269)
        Me.TextBoxItemTotalUnitCost.MaxLength = 100
        Me.TextBoxItemTotalUnitCost.Name = "TextBoxItemTotalUnitCost"
        Me.TextBoxItemTotalUnitCost.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxItemTotalUnitCost.TabIndex = 671
        '
        'ComboBoxItemChartofAccounts
        '
        Me.ComboBoxItemChartofAccounts.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxItemChartofAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxItemChartofAccounts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemChartofAccounts.FormattingEnabled = True
        Me.ComboBoxItemChartofAccounts.Location = New System.Drawing.Point(822, 289)
        Me.ComboBoxItemChartofAccounts.Name = "ComboBoxItemChartofAccounts"
        Me.ComboBoxItemChartofAccounts.Size = New System.Drawing.Size(155, 21)
        Me.ComboBoxItemChartofAccounts.TabIndex = 673
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(716, 293)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(92, 13)
        Me.Label28.TabIndex = 674
        Me.Label28.Text = "Chart of Accounts"
        '
        'ComboBoxItemThickness
        '
        Me.ComboBoxItemThickness.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemThickness.FormattingEnabled = True
        Me.ComboBoxItemThickness.Location = New System.Drawing.Point(450, 157)
        Me.ComboBoxItemThickness.Name = "ComboBoxItemThickness"
        Me.ComboBoxItemThickness.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemThickness.TabIndex = 675
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Item Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Display Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Style"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Vat(%)"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Price"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Supplier"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Begining Stock"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "StockWarehouse2"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "StockWarehouse3"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Weight 2"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Weight3"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Beg. Size"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Beg. Size 2"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Beg. Size 3"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Beg. Size 2"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Beg. Size 3"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Beg. Meter"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Beg. Meter 2"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Beg. Meter 3"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Beg. Liter"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Beg. Liter 2"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Beg. Liter 3"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Warehouse"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Grade"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Cal. Type"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Total U.Cost."
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Chart of Accounts"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(781, 452)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 13)
        Me.Label26.TabIndex = 841
        Me.Label26.Text = "Begining Price"
        '
        'TextBoxItemBeginingPrice
        '
        Me.TextBoxItemBeginingPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxItemBeginingPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemBeginingPrice.Location = New System.Drawing.Point(858, 450)
        Me.TextBoxItemBeginingPrice.MaxLength = 100
        Me.TextBoxItemBeginingPrice.Name = "TextBoxItemBeginingPrice"
        Me.TextBoxItemBeginingPrice.Size = New System.Drawing.Size(118, 20)
        Me.TextBoxItemBeginingPrice.TabIndex = 840
        '
        'ButtonUpdateStock
        '
        Me.ButtonUpdateStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdateStock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdateStock.Location = New System.Drawing.Point(854, 490)
        Me.ButtonUpdateStock.Name = "ButtonUpdateStock"
        Me.ButtonUpdateStock.Size = New System.Drawing.Size(125, 24)
        Me.ButtonUpdateStock.TabIndex = 842
        Me.ButtonUpdateStock.Text = "&Update Stock"
        '
        'ComboBoxItemSubType
        '
        Me.ComboBoxItemSubType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemSubType.FormattingEnabled = True
        Me.ComboBoxItemSubType.Items.AddRange(New Object() {"", "Accessories", "Raw Material"})
        Me.ComboBoxItemSubType.Location = New System.Drawing.Point(450, 78)
        Me.ComboBoxItemSubType.Name = "ComboBoxItemSubType"
        Me.ComboBoxItemSubType.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemSubType.TabIndex = 843
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(375, 82)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 13)
        Me.Label27.TabIndex = 844
        Me.Label27.Text = "Sub Type"
        '
        'ComboBoxItemColor
        '
        Me.ComboBoxItemColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemColor.FormattingEnabled = True
        Me.ComboBoxItemColor.Items.AddRange(New Object() {"", "Accessories", "Raw Material"})
        Me.ComboBoxItemColor.Location = New System.Drawing.Point(450, 105)
        Me.ComboBoxItemColor.Name = "ComboBoxItemColor"
        Me.ComboBoxItemColor.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemColor.TabIndex = 845
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(375, 109)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 13)
        Me.Label29.TabIndex = 846
        Me.Label29.Text = "Color"
        '
        'ComboBoxItemBrand
        '
        Me.ComboBoxItemBrand.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemBrand.FormattingEnabled = True
        Me.ComboBoxItemBrand.Location = New System.Drawing.Point(450, 185)
        Me.ComboBoxItemBrand.Name = "ComboBoxItemBrand"
        Me.ComboBoxItemBrand.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemBrand.TabIndex = 848
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(375, 189)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 847
        Me.Label30.Text = "Brand"
        '
        'ComboBoxItemModel
        '
        Me.ComboBoxItemModel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemModel.FormattingEnabled = True
        Me.ComboBoxItemModel.Location = New System.Drawing.Point(450, 213)
        Me.ComboBoxItemModel.Name = "ComboBoxItemModel"
        Me.ComboBoxItemModel.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemModel.TabIndex = 850
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(375, 217)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(36, 13)
        Me.Label31.TabIndex = 849
        Me.Label31.Text = "Model"
        '
        'ComboBoxItemSize
        '
        Me.ComboBoxItemSize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemSize.FormattingEnabled = True
        Me.ComboBoxItemSize.Location = New System.Drawing.Point(450, 242)
        Me.ComboBoxItemSize.Name = "ComboBoxItemSize"
        Me.ComboBoxItemSize.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemSize.TabIndex = 852
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(375, 246)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(27, 13)
        Me.Label32.TabIndex = 851
        Me.Label32.Text = "Size"
        '
        'ComboBoxItemLocation
        '
        Me.ComboBoxItemLocation.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemLocation.FormattingEnabled = True
        Me.ComboBoxItemLocation.Location = New System.Drawing.Point(450, 269)
        Me.ComboBoxItemLocation.Name = "ComboBoxItemLocation"
        Me.ComboBoxItemLocation.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemLocation.TabIndex = 854
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(375, 273)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 13)
        Me.Label33.TabIndex = 853
        Me.Label33.Text = "Location"
        '
        'ComboBoxItemAccountsGroup
        '
        Me.ComboBoxItemAccountsGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxItemAccountsGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxItemAccountsGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemAccountsGroup.FormattingEnabled = True
        Me.ComboBoxItemAccountsGroup.Location = New System.Drawing.Point(822, 316)
        Me.ComboBoxItemAccountsGroup.Name = "ComboBoxItemAccountsGroup"
        Me.ComboBoxItemAccountsGroup.Size = New System.Drawing.Size(155, 21)
        Me.ComboBoxItemAccountsGroup.TabIndex = 855
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(716, 320)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 13)
        Me.Label34.TabIndex = 856
        Me.Label34.Text = "Accounts Group"
        '
        'ComboBoxItemCount
        '
        Me.ComboBoxItemCount.AccessibleDescription = ""
        Me.ComboBoxItemCount.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemCount.FormattingEnabled = True
        Me.ComboBoxItemCount.Location = New System.Drawing.Point(91, 319)
        Me.ComboBoxItemCount.Name = "ComboBoxItemCount"
        Me.ComboBoxItemCount.Size = New System.Drawing.Size(91, 21)
        Me.ComboBoxItemCount.Sorted = True
        Me.ComboBoxItemCount.TabIndex = 857
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 323)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 858
        Me.Label10.Text = "Count"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(188, 298)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(85, 13)
        Me.Label35.TabIndex = 860
        Me.Label35.Text = "ReOrder Level 1"
        '
        'TextBoxReOrderLevel1
        '
        Me.TextBoxReOrderLevel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReOrderLevel1.Location = New System.Drawing.Point(284, 294)
        Me.TextBoxReOrderLevel1.MaxLength = 100
        Me.TextBoxReOrderLevel1.Name = "TextBoxReOrderLevel1"
        Me.TextBoxReOrderLevel1.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxReOrderLevel1.TabIndex = 859
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(188, 323)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(85, 13)
        Me.Label36.TabIndex = 862
        Me.Label36.Text = "ReOrder Level 2"
        '
        'TextBoxReOrderLevel2
        '
        Me.TextBoxReOrderLevel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReOrderLevel2.Location = New System.Drawing.Point(284, 319)
        Me.TextBoxReOrderLevel2.MaxLength = 100
        Me.TextBoxReOrderLevel2.Name = "TextBoxReOrderLevel2"
        Me.TextBoxReOrderLevel2.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxReOrderLevel2.TabIndex = 861
        '
        'ComboBoxItemSourceType
        '
        Me.ComboBoxItemSourceType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemSourceType.FormattingEnabled = True
        Me.ComboBoxItemSourceType.Location = New System.Drawing.Point(450, 302)
        Me.ComboBoxItemSourceType.Name = "ComboBoxItemSourceType"
        Me.ComboBoxItemSourceType.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemSourceType.TabIndex = 864
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(375, 306)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(68, 13)
        Me.Label37.TabIndex = 863
        Me.Label37.Text = "Source Type"
        '
        'ComboBoxItemGroup
        '
        Me.ComboBoxItemGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemGroup.FormattingEnabled = True
        Me.ComboBoxItemGroup.Location = New System.Drawing.Point(450, 329)
        Me.ComboBoxItemGroup.Name = "ComboBoxItemGroup"
        Me.ComboBoxItemGroup.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemGroup.TabIndex = 866
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(375, 333)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(36, 13)
        Me.Label38.TabIndex = 865
        Me.Label38.Text = "Group"
        '
        'ComboBoxItemSubGroup
        '
        Me.ComboBoxItemSubGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemSubGroup.FormattingEnabled = True
        Me.ComboBoxItemSubGroup.Location = New System.Drawing.Point(450, 355)
        Me.ComboBoxItemSubGroup.Name = "ComboBoxItemSubGroup"
        Me.ComboBoxItemSubGroup.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemSubGroup.TabIndex = 868
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(375, 359)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 13)
        Me.Label39.TabIndex = 867
        Me.Label39.Text = "Sub Group"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(4, 350)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(73, 13)
        Me.Label40.TabIndex = 870
        Me.Label40.Text = "Serial Number"
        '
        'TextBoxItemSerialNo
        '
        Me.TextBoxItemSerialNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemSerialNo.Location = New System.Drawing.Point(91, 346)
        Me.TextBoxItemSerialNo.MaxLength = 100
        Me.TextBoxItemSerialNo.Name = "TextBoxItemSerialNo"
        Me.TextBoxItemSerialNo.Size = New System.Drawing.Size(214, 20)
        Me.TextBoxItemSerialNo.TabIndex = 869
        '
        'ComboBoxItemManufacturer
        '
        Me.ComboBoxItemManufacturer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemManufacturer.FormattingEnabled = True
        Me.ComboBoxItemManufacturer.Location = New System.Drawing.Point(450, 382)
        Me.ComboBoxItemManufacturer.Name = "ComboBoxItemManufacturer"
        Me.ComboBoxItemManufacturer.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemManufacturer.TabIndex = 872
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(375, 386)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(70, 13)
        Me.Label41.TabIndex = 871
        Me.Label41.Text = "Manufacturer"
        '
        'ComboBoxItemOrigin
        '
        Me.ComboBoxItemOrigin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemOrigin.FormattingEnabled = True
        Me.ComboBoxItemOrigin.Location = New System.Drawing.Point(450, 409)
        Me.ComboBoxItemOrigin.Name = "ComboBoxItemOrigin"
        Me.ComboBoxItemOrigin.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxItemOrigin.TabIndex = 874
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(375, 413)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(54, 13)
        Me.Label42.TabIndex = 873
        Me.Label42.Text = "ItemOrigin"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 373)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 13)
        Me.Label43.TabIndex = 876
        Me.Label43.Text = "Length"
        '
        'TextBoxItemLength
        '
        Me.TextBoxItemLength.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemLength.Location = New System.Drawing.Point(91, 369)
        Me.TextBoxItemLength.MaxLength = 100
        Me.TextBoxItemLength.Name = "TextBoxItemLength"
        Me.TextBoxItemLength.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxItemLength.TabIndex = 875
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(4, 397)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(35, 13)
        Me.Label44.TabIndex = 878
        Me.Label44.Text = "Width"
        '
        'TextBoxItemWidth
        '
        Me.TextBoxItemWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemWidth.Location = New System.Drawing.Point(91, 393)
        Me.TextBoxItemWidth.MaxLength = 100
        Me.TextBoxItemWidth.Name = "TextBoxItemWidth"
        Me.TextBoxItemWidth.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxItemWidth.TabIndex = 877
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(4, 421)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(38, 13)
        Me.Label45.TabIndex = 880
        Me.Label45.Text = "Height"
        '
        'TextBoxItemHeight
        '
        Me.TextBoxItemHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemHeight.Location = New System.Drawing.Point(91, 417)
        Me.TextBoxItemHeight.MaxLength = 100
        Me.TextBoxItemHeight.Name = "TextBoxItemHeight"
        Me.TextBoxItemHeight.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxItemHeight.TabIndex = 879
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(4, 445)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(41, 13)
        Me.Label46.TabIndex = 882
        Me.Label46.Text = "Weight"
        '
        'TextBoxItemWeight
        '
        Me.TextBoxItemWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemWeight.Location = New System.Drawing.Point(91, 441)
        Me.TextBoxItemWeight.MaxLength = 100
        Me.TextBoxItemWeight.Name = "TextBoxItemWeight"
        Me.TextBoxItemWeight.Size = New System.Drawing.Size(91, 20)
        Me.TextBoxItemWeight.TabIndex = 881
        '
        'ComboBoxItemLengthType
        '
        Me.ComboBoxItemLengthType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemLengthType.FormattingEnabled = True
        Me.ComboBoxItemLengthType.Items.AddRange(New Object() {"Qty", "Weight", "Size", "Meter", "Liter", "SFT"})
        Me.ComboBoxItemLengthType.Location = New System.Drawing.Point(187, 369)
        Me.ComboBoxItemLengthType.Name = "ComboBoxItemLengthType"
        Me.ComboBoxItemLengthType.Size = New System.Drawing.Size(118, 21)
        Me.ComboBoxItemLengthType.TabIndex = 883
        '
        'ComboBoxItemWidthType
        '
        Me.ComboBoxItemWidthType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemWidthType.FormattingEnabled = True
        Me.ComboBoxItemWidthType.Items.AddRange(New Object() {"Qty", "Weight", "Size", "Meter", "Liter", "SFT"})
        Me.ComboBoxItemWidthType.Location = New System.Drawing.Point(187, 393)
        Me.ComboBoxItemWidthType.Name = "ComboBoxItemWidthType"
        Me.ComboBoxItemWidthType.Size = New System.Drawing.Size(118, 21)
        Me.ComboBoxItemWidthType.TabIndex = 884
        '
        'ComboBoxItemHeightType
        '
        Me.ComboBoxItemHeightType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemHeightType.FormattingEnabled = True
        Me.ComboBoxItemHeightType.Items.AddRange(New Object() {"Qty", "Weight", "Size", "Meter", "Liter", "SFT"})
        Me.ComboBoxItemHeightType.Location = New System.Drawing.Point(187, 417)
        Me.ComboBoxItemHeightType.Name = "ComboBoxItemHeightType"
        Me.ComboBoxItemHeightType.Size = New System.Drawing.Size(118, 21)
        Me.ComboBoxItemHeightType.TabIndex = 885
        '
        'ComboBoxItemWeightType
        '
        Me.ComboBoxItemWeightType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxItemWeightType.FormattingEnabled = True
        Me.ComboBoxItemWeightType.Items.AddRange(New Object() {"Qty", "Weight", "Size", "Meter", "Liter", "SFT"})
        Me.ComboBoxItemWeightType.Location = New System.Drawing.Point(187, 441)
        Me.ComboBoxItemWeightType.Name = "ComboBoxItemWeightType"
        Me.ComboBoxItemWeightType.Size = New System.Drawing.Size(118, 21)
        Me.ComboBoxItemWeightType.TabIndex = 886
        '
        'LabelDepartmentName
        '
        Me.LabelDepartmentName.AutoSize = True
        Me.LabelDepartmentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDepartmentName.ForeColor = System.Drawing.Color.Green
        Me.LabelDepartmentName.Location = New System.Drawing.Point(447, 33)
        Me.LabelDepartmentName.Name = "LabelDepartmentName"
        Me.LabelDepartmentName.Size = New System.Drawing.Size(72, 13)
        Me.LabelDepartmentName.TabIndex = 887
        Me.LabelDepartmentName.Text = "Department"
        '
        'ButtonPrintLabel
        '
        Me.ButtonPrintLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonPrintLabel.Location = New System.Drawing.Point(723, 490)
        Me.ButtonPrintLabel.Name = "ButtonPrintLabel"
        Me.ButtonPrintLabel.Size = New System.Drawing.Size(125, 24)
        Me.ButtonPrintLabel.TabIndex = 888
        Me.ButtonPrintLabel.Text = "Print &Label"
        '
        'CheckBoxShowReport
        '
        Me.CheckBoxShowReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxShowReport.AutoSize = True
        Me.CheckBoxShowReport.BackColor = System.Drawing.Color.LightSteelBlue
        Me.CheckBoxShowReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxShowReport.Location = New System.Drawing.Point(656, 492)
        Me.CheckBoxShowReport.Name = "CheckBoxShowReport"
        Me.CheckBoxShowReport.Size = New System.Drawing.Size(61, 21)
        Me.CheckBoxShowReport.TabIndex = 889
        Me.CheckBoxShowReport.Text = "Show"
        Me.CheckBoxShowReport.UseVisualStyleBackColor = False
        '
        'scm_Items
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 523)
        Me.Controls.Add(Me.CheckBoxShowReport)
        Me.Controls.Add(Me.ButtonPrintLabel)
        Me.Controls.Add(Me.LabelDepartmentName)
        Me.Controls.Add(Me.ComboBoxItemWeightType)
        Me.Controls.Add(Me.ComboBoxItemHeightType)
        Me.Controls.Add(Me.ComboBoxItemWidthType)
        Me.Controls.Add(Me.ComboBoxItemLengthType)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.TextBoxItemWeight)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.TextBoxItemHeight)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.TextBoxItemWidth)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.TextBoxItemLength)
        Me.Controls.Add(Me.ComboBoxItemOrigin)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.ComboBoxItemManufacturer)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.TextBoxItemSerialNo)
        Me.Controls.Add(Me.ComboBoxItemSubGroup)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.ComboBoxItemGroup)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.ComboBoxItemSourceType)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TextBoxReOrderLevel2)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TextBoxReOrderLevel1)
        Me.Controls.Add(Me.ComboBoxItemCount)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComboBoxItemAccountsGroup)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.ComboBoxItemLocation)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.ComboBoxItemSize)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.ComboBoxItemModel)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.ComboBoxItemBrand)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ComboBoxItemColor)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.ComboBoxItemSubType)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.ButtonUpdateStock)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBoxItemBeginingPrice)
        Me.Controls.Add(Me.ComboBoxItemThickness)
        Me.Controls.Add(Me.ComboBoxItemChartofAccounts)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBoxItemTotalUnitCost)
        Me.Controls.Add(Me.ComboBoxItemCostCalculationType)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.ComboBoxItemGrade)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.ComboBoxItemDepartment)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ComboBoxItemWarehouse)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.ComboBoxItemType)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ButtonShowAllProduct)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ComboBoxItemSupplier)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ComboBoxItemStyle)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxItemNameDisplay)
        Me.Controls.Add(Me.ButtonClearAll)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CheckBoxItemActive)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxItemSalesPrice)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxItemUnitVatP)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxUnitCost)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxItemDescription)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxItemName)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ComboBoxItemCategory)
        Me.Controls.Add(Me.ComboBoxItemUnit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Name = "scm_Items"
        Me.Text = "Items"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
