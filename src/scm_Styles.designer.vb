Partial Class scm_Styles
    Inherits System.Windows.Forms.Form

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
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ButtonClearAll = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.StyleActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ButtonShowAllProduct = New System.Windows.Forms.Button()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxStyleNo = New System.Windows.Forms.TextBox()
        Me.ComboBoxUnit = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxNetWeight = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxSerialNo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxMeasurement = New System.Windows.Forms.TextBox()
        Me.ComboBoxWarranty = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBoxWagesRate = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxCurrency = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxUnitCost = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxUnitVat = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxUnitTax = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxTotalCost = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxMRP = New System.Windows.Forms.TextBox()
        Me.DataGridViewRaw = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DataGridViewSewing = New System.Windows.Forms.DataGridView()
        Me.DataGridViewFinish = New System.Windows.Forms.DataGridView()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxStyleBeginingBalance = New System.Windows.Forms.TextBox()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ComboBoxStyleGroup = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxStyleSubGroup = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBoxStyleType = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBoxStyleSize = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LabelStyleStockInHand = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxStyleLength = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxStyleHight = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxStyleWidth = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxStyleGrossWeight = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxStyleCartoon = New System.Windows.Forms.TextBox()
        Me.CheckBoxStyleActive = New System.Windows.Forms.CheckBox()
        Me.TextBoxStyleNoDisplay = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxStyleCode = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxStyleCTN = New System.Windows.Forms.TextBox()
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
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleNoDisplay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Warranty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WagesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitTax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Measurement = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleBeginingBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleSubGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleStockInHand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleLength = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleHight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleGrossWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleCartoon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleCTN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeleteItemFinishing = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.FinishItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishItemName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.FinishItemSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishItemRequiredQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishItemActualConsumptionQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishItemWastage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishItemQtyUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishItemRequiredWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishItemWeightUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishItemUnitCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinishItemTotalCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeleteItemSewing = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.SewingItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SewingItemName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SewingItemSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SewingItemRequiredQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SewingItemQtyUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SewingItemActualConsumptionQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SewingItemWastage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SewingItemRequiredWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SewingItemWeightUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SewingItemUnitCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SewingItemTotalCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeleteItemRaw = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.RawItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RawItemName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.RawItemSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RawItemRequiredQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RawItemQtyUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RawItemActualConsumptionQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RawItemWastage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RawItemRequiredWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RawItemWeightUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RawItemUnitCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RawItemTotalCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridViewRaw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewSewing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewFinish, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(3, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(162, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'ButtonClearAll
        '
        Me.ButtonClearAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClearAll.Location = New System.Drawing.Point(462, 571)
        Me.ButtonClearAll.Name = "ButtonClearAll"
        Me.ButtonClearAll.Size = New System.Drawing.Size(115, 24)
        Me.ButtonClearAll.TabIndex = 685
        Me.ButtonClearAll.Text = "Clear All"
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(1039, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(2, 554)
        Me.Label14.TabIndex = 690
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StyleNo, Me.StyleNoDisplay, Me.dgvProductName, Me.SerialNo, Me.StyleCode, Me.Warranty, Me.Unit, Me.Currency, Me.NetWeight, Me.WagesRate, Me.UnitCost, Me.UnitVat, Me.UnitTax, Me.TotalCost, Me.MRP, Me.Measurement, Me.StyleBeginingBalance, Me.Description, Me.StyleGroup, Me.StyleSubGroup, Me.StyleType, Me.StyleSize, Me.StyleStockInHand, Me.StyleLength, Me.StyleHight, Me.StyleWidth, Me.StyleGrossWeight, Me.StyleCartoon, Me.StyleCTN, Me.StyleActive})
        Me.DataGridView1.Location = New System.Drawing.Point(1046, 55)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(381, 278)
        Me.DataGridView1.TabIndex = 686
        '
        'StyleActive
        '
        Me.StyleActive.HeaderText = "Active"
        Me.StyleActive.Name = "StyleActive"
        Me.StyleActive.ReadOnly = True
        '
        'ButtonShowAllProduct
        '
        Me.ButtonShowAllProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShowAllProduct.Location = New System.Drawing.Point(1182, 23)
        Me.ButtonShowAllProduct.Name = "ButtonShowAllProduct"
        Me.ButtonShowAllProduct.Size = New System.Drawing.Size(75, 23)
        Me.ButtonShowAllProduct.TabIndex = 706
        Me.ButtonShowAllProduct.Text = "Show All"
        Me.ButtonShowAllProduct.UseVisualStyleBackColor = True
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(1262, 9)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(171, 43)
        Me.GroupBoxSearch.TabIndex = 705
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(-1, 558)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1438, 2)
        Me.Label16.TabIndex = 704
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(731, 571)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(120, 24)
        Me.btnSave.TabIndex = 684
        Me.btnSave.Text = "&Save New Style"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 688
        Me.Label8.Text = "Style No"
        '
        'TextBoxStyleNo
        '
        Me.TextBoxStyleNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxStyleNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleNo.Location = New System.Drawing.Point(90, 3)
        Me.TextBoxStyleNo.MaxLength = 100
        Me.TextBoxStyleNo.Name = "TextBoxStyleNo"
        Me.TextBoxStyleNo.Size = New System.Drawing.Size(108, 20)
        Me.TextBoxStyleNo.TabIndex = 675
        '
        'ComboBoxUnit
        '
        Me.ComboBoxUnit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxUnit.FormattingEnabled = True
        Me.ComboBoxUnit.Location = New System.Drawing.Point(517, 55)
        Me.ComboBoxUnit.Name = "ComboBoxUnit"
        Me.ComboBoxUnit.Size = New System.Drawing.Size(166, 21)
        Me.ComboBoxUnit.TabIndex = 707
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(439, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 708
        Me.Label1.Text = "Unit"
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBoxProductName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(517, 3)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(324, 21)
        Me.ComboBoxProductName.TabIndex = 709
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(439, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 710
        Me.Label2.Text = "Product Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 712
        Me.Label3.Text = "N. W. KGS"
        '
        'TextBoxNetWeight
        '
        Me.TextBoxNetWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxNetWeight.Location = New System.Drawing.Point(90, 81)
        Me.TextBoxNetWeight.MaxLength = 100
        Me.TextBoxNetWeight.Name = "TextBoxNetWeight"
        Me.TextBoxNetWeight.Size = New System.Drawing.Size(108, 20)
        Me.TextBoxNetWeight.TabIndex = 711
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 714
        Me.Label4.Text = "Serial No"
        '
        'TextBoxSerialNo
        '
        Me.TextBoxSerialNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSerialNo.Location = New System.Drawing.Point(90, 57)
        Me.TextBoxSerialNo.MaxLength = 100
        Me.TextBoxSerialNo.Name = "TextBoxSerialNo"
        Me.TextBoxSerialNo.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxSerialNo.TabIndex = 713
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 716
        Me.Label5.Text = "Measurement"
        '
        'TextBoxMeasurement
        '
        Me.TextBoxMeasurement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMeasurement.Location = New System.Drawing.Point(90, 107)
        Me.TextBoxMeasurement.MaxLength = 100
        Me.TextBoxMeasurement.Multiline = True
        Me.TextBoxMeasurement.Name = "TextBoxMeasurement"
        Me.TextBoxMeasurement.Size = New System.Drawing.Size(340, 41)
        Me.TextBoxMeasurement.TabIndex = 715
        '
        'ComboBoxWarranty
        '
        Me.ComboBoxWarranty.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxWarranty.FormattingEnabled = True
        Me.ComboBoxWarranty.Location = New System.Drawing.Point(517, 29)
        Me.ComboBoxWarranty.Name = "ComboBoxWarranty"
        Me.ComboBoxWarranty.Size = New System.Drawing.Size(166, 21)
        Me.ComboBoxWarranty.TabIndex = 718
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(439, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 13)
        Me.Label22.TabIndex = 719
        Me.Label22.Text = "Warranty"
        '
        'ComboBoxWagesRate
        '
        Me.ComboBoxWagesRate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxWagesRate.FormattingEnabled = True
        Me.ComboBoxWagesRate.Location = New System.Drawing.Point(275, 81)
        Me.ComboBoxWagesRate.Name = "ComboBoxWagesRate"
        Me.ComboBoxWagesRate.Size = New System.Drawing.Size(155, 21)
        Me.ComboBoxWagesRate.TabIndex = 720
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(203, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 721
        Me.Label6.Text = "Wages Rate"
        '
        'ComboBoxCurrency
        '
        Me.ComboBoxCurrency.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxCurrency.FormattingEnabled = True
        Me.ComboBoxCurrency.Location = New System.Drawing.Point(517, 81)
        Me.ComboBoxCurrency.Name = "ComboBoxCurrency"
        Me.ComboBoxCurrency.Size = New System.Drawing.Size(166, 21)
        Me.ComboBoxCurrency.TabIndex = 722
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(439, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 723
        Me.Label7.Text = "Currency"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(689, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 725
        Me.Label9.Text = "Unit Cost"
        '
        'TextBoxUnitCost
        '
        Me.TextBoxUnitCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxUnitCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxUnitCost.Location = New System.Drawing.Point(758, 32)
        Me.TextBoxUnitCost.MaxLength = 100
        Me.TextBoxUnitCost.Name = "TextBoxUnitCost"
        Me.TextBoxUnitCost.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxUnitCost.TabIndex = 724
        Me.TextBoxUnitCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(689, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 727
        Me.Label10.Text = "Unit Vat%"
        '
        'TextBoxUnitVat
        '
        Me.TextBoxUnitVat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxUnitVat.Location = New System.Drawing.Point(758, 55)
        Me.TextBoxUnitVat.MaxLength = 100
        Me.TextBoxUnitVat.Name = "TextBoxUnitVat"
        Me.TextBoxUnitVat.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxUnitVat.TabIndex = 726
        Me.TextBoxUnitVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(689, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 729
        Me.Label11.Text = "Unit Tax%"
        '
        'TextBoxUnitTax
        '
        Me.TextBoxUnitTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxUnitTax.Location = New System.Drawing.Point(758, 78)
        Me.TextBoxUnitTax.MaxLength = 100
        Me.TextBoxUnitTax.Name = "TextBoxUnitTax"
        Me.TextBoxUnitTax.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxUnitTax.TabIndex = 728
        Me.TextBoxUnitTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(689, 106)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 13)
        Me.Label12.TabIndex = 731
        Me.Label12.Text = "Total Cost"
        '
        'TextBoxTotalCost
        '
        Me.TextBoxTotalCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxTotalCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalCost.Enabled = False
        Me.TextBoxTotalCost.Location = New System.Drawing.Point(758, 102)
        Me.TextBoxTotalCost.MaxLength = 100
        Me.TextBoxTotalCost.Name = "TextBoxTotalCost"
        Me.TextBoxTotalCost.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxTotalCost.TabIndex = 730
        Me.TextBoxTotalCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(689, 129)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 733
        Me.Label13.Text = "MRP"
        '
        'TextBoxMRP
        '
        Me.TextBoxMRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMRP.Location = New System.Drawing.Point(758, 125)
        Me.TextBoxMRP.MaxLength = 100
        Me.TextBoxMRP.Name = "TextBoxMRP"
        Me.TextBoxMRP.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxMRP.TabIndex = 732
        Me.TextBoxMRP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataGridViewRaw
        '
        Me.DataGridViewRaw.AllowUserToResizeRows = False
        Me.DataGridViewRaw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewRaw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DeleteItemRaw, Me.RawItemCode, Me.RawItemName, Me.RawItemSearch, Me.RawItemRequiredQty, Me.RawItemQtyUnit, Me.RawItemActualConsumptionQty, Me.RawItemWastage, Me.RawItemRequiredWeight, Me.RawItemWeightUnit, Me.RawItemUnitCost, Me.RawItemTotalCost})
        Me.DataGridViewRaw.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewRaw.Location = New System.Drawing.Point(90, 151)
        Me.DataGridViewRaw.Name = "DataGridViewRaw"
        Me.DataGridViewRaw.Size = New System.Drawing.Size(943, 148)
        Me.DataGridViewRaw.TabIndex = 734
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(3, 150)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 75)
        Me.Label15.TabIndex = 737
        Me.Label15.Text = "Raw Materials Items (Cutting / Process)"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(7, 306)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 60)
        Me.Label17.TabIndex = 738
        Me.Label17.Text = "Sewing / Making Accessories Items"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(7, 440)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 56)
        Me.Label18.TabIndex = 739
        Me.Label18.Text = "Finishing / Packing Acccessories Items"
        '
        'DataGridViewSewing
        '
        Me.DataGridViewSewing.AllowUserToResizeRows = False
        Me.DataGridViewSewing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSewing.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DeleteItemSewing, Me.SewingItemCode, Me.SewingItemName, Me.SewingItemSearch, Me.SewingItemRequiredQty, Me.SewingItemQtyUnit, Me.SewingItemActualConsumptionQty, Me.SewingItemWastage, Me.SewingItemRequiredWeight, Me.SewingItemWeightUnit, Me.SewingItemUnitCost, Me.SewingItemTotalCost})
        Me.DataGridViewSewing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewSewing.Location = New System.Drawing.Point(90, 302)
        Me.DataGridViewSewing.Name = "DataGridViewSewing"
        Me.DataGridViewSewing.Size = New System.Drawing.Size(943, 136)
        Me.DataGridViewSewing.TabIndex = 740
        '
        'DataGridViewFinish
        '
        Me.DataGridViewFinish.AllowUserToResizeRows = False
        Me.DataGridViewFinish.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewFinish.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewFinish.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DeleteItemFinishing, Me.FinishItemCode, Me.FinishItemName, Me.FinishItemSearch, Me.FinishItemRequiredQty, Me.FinishItemActualConsumptionQty, Me.FinishItemWastage, Me.FinishItemQtyUnit, Me.FinishItemRequiredWeight, Me.FinishItemWeightUnit, Me.FinishItemUnitCost, Me.FinishItemTotalCost})
        Me.DataGridViewFinish.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewFinish.Location = New System.Drawing.Point(90, 440)
        Me.DataGridViewFinish.MultiSelect = False
        Me.DataGridViewFinish.Name = "DataGridViewFinish"
        Me.DataGridViewFinish.Size = New System.Drawing.Size(943, 116)
        Me.DataGridViewFinish.TabIndex = 741
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(439, 111)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 13)
        Me.Label19.TabIndex = 742
        Me.Label19.Text = "Begining Balance"
        '
        'TextBoxStyleBeginingBalance
        '
        Me.TextBoxStyleBeginingBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleBeginingBalance.Location = New System.Drawing.Point(442, 128)
        Me.TextBoxStyleBeginingBalance.MaxLength = 100
        Me.TextBoxStyleBeginingBalance.Name = "TextBoxStyleBeginingBalance"
        Me.TextBoxStyleBeginingBalance.Size = New System.Drawing.Size(87, 20)
        Me.TextBoxStyleBeginingBalance.TabIndex = 743
        Me.TextBoxStyleBeginingBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDescription.Location = New System.Drawing.Point(90, 26)
        Me.TextBoxDescription.MaxLength = 100
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(340, 28)
        Me.TextBoxDescription.TabIndex = 745
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 30)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 13)
        Me.Label20.TabIndex = 744
        Me.Label20.Text = "Description"
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdate.Location = New System.Drawing.Point(628, 571)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(101, 24)
        Me.ButtonUpdate.TabIndex = 749
        Me.ButtonUpdate.Text = "&Update Style"
        '
        'ComboBoxStyleGroup
        '
        Me.ComboBoxStyleGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxStyleGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxStyleGroup.FormattingEnabled = True
        Me.ComboBoxStyleGroup.Location = New System.Drawing.Point(1108, 339)
        Me.ComboBoxStyleGroup.Name = "ComboBoxStyleGroup"
        Me.ComboBoxStyleGroup.Size = New System.Drawing.Size(130, 21)
        Me.ComboBoxStyleGroup.TabIndex = 750
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(1043, 343)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 13)
        Me.Label23.TabIndex = 751
        Me.Label23.Text = "Group"
        '
        'ComboBoxStyleSubGroup
        '
        Me.ComboBoxStyleSubGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxStyleSubGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxStyleSubGroup.FormattingEnabled = True
        Me.ComboBoxStyleSubGroup.Location = New System.Drawing.Point(1308, 339)
        Me.ComboBoxStyleSubGroup.Name = "ComboBoxStyleSubGroup"
        Me.ComboBoxStyleSubGroup.Size = New System.Drawing.Size(119, 21)
        Me.ComboBoxStyleSubGroup.TabIndex = 752
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(1245, 343)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 13)
        Me.Label24.TabIndex = 753
        Me.Label24.Text = "Sub Group"
        '
        'ComboBoxStyleType
        '
        Me.ComboBoxStyleType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxStyleType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxStyleType.FormattingEnabled = True
        Me.ComboBoxStyleType.Location = New System.Drawing.Point(1108, 364)
        Me.ComboBoxStyleType.Name = "ComboBoxStyleType"
        Me.ComboBoxStyleType.Size = New System.Drawing.Size(179, 21)
        Me.ComboBoxStyleType.TabIndex = 754
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(1043, 368)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 13)
        Me.Label25.TabIndex = 755
        Me.Label25.Text = "Type"
        '
        'ComboBoxStyleSize
        '
        Me.ComboBoxStyleSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxStyleSize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxStyleSize.FormattingEnabled = True
        Me.ComboBoxStyleSize.Location = New System.Drawing.Point(1108, 390)
        Me.ComboBoxStyleSize.Name = "ComboBoxStyleSize"
        Me.ComboBoxStyleSize.Size = New System.Drawing.Size(179, 21)
        Me.ComboBoxStyleSize.TabIndex = 756
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(1043, 394)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 13)
        Me.Label26.TabIndex = 757
        Me.Label26.Text = "Size"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(564, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(76, 13)
        Me.Label27.TabIndex = 758
        Me.Label27.Text = "Stock In Hand"
        '
        'LabelStyleStockInHand
        '
        Me.LabelStyleStockInHand.AutoSize = True
        Me.LabelStyleStockInHand.Location = New System.Drawing.Point(564, 130)
        Me.LabelStyleStockInHand.Name = "LabelStyleStockInHand"
        Me.LabelStyleStockInHand.Size = New System.Drawing.Size(13, 13)
        Me.LabelStyleStockInHand.TabIndex = 759
        Me.LabelStyleStockInHand.Text = "0"
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(1043, 419)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 13)
        Me.Label28.TabIndex = 761
        Me.Label28.Text = "Length"
        '
        'TextBoxStyleLength
        '
        Me.TextBoxStyleLength.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxStyleLength.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleLength.Location = New System.Drawing.Point(1108, 415)
        Me.TextBoxStyleLength.MaxLength = 100
        Me.TextBoxStyleLength.Name = "TextBoxStyleLength"
        Me.TextBoxStyleLength.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxStyleLength.TabIndex = 760
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(1043, 441)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 13)
        Me.Label29.TabIndex = 763
        Me.Label29.Text = "Hight"
        '
        'TextBoxStyleHight
        '
        Me.TextBoxStyleHight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxStyleHight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleHight.Location = New System.Drawing.Point(1108, 437)
        Me.TextBoxStyleHight.MaxLength = 100
        Me.TextBoxStyleHight.Name = "TextBoxStyleHight"
        Me.TextBoxStyleHight.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxStyleHight.TabIndex = 762
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(1043, 464)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 765
        Me.Label30.Text = "Width"
        '
        'TextBoxStyleWidth
        '
        Me.TextBoxStyleWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxStyleWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleWidth.Location = New System.Drawing.Point(1108, 460)
        Me.TextBoxStyleWidth.MaxLength = 100
        Me.TextBoxStyleWidth.Name = "TextBoxStyleWidth"
        Me.TextBoxStyleWidth.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxStyleWidth.TabIndex = 764
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(1043, 487)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(54, 13)
        Me.Label31.TabIndex = 767
        Me.Label31.Text = "G.W.KGS"
        '
        'TextBoxStyleGrossWeight
        '
        Me.TextBoxStyleGrossWeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxStyleGrossWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleGrossWeight.Location = New System.Drawing.Point(1108, 483)
        Me.TextBoxStyleGrossWeight.MaxLength = 100
        Me.TextBoxStyleGrossWeight.Name = "TextBoxStyleGrossWeight"
        Me.TextBoxStyleGrossWeight.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxStyleGrossWeight.TabIndex = 766
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(1043, 510)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 13)
        Me.Label32.TabIndex = 769
        Me.Label32.Text = "Cartoon"
        '
        'TextBoxStyleCartoon
        '
        Me.TextBoxStyleCartoon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxStyleCartoon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleCartoon.Location = New System.Drawing.Point(1108, 506)
        Me.TextBoxStyleCartoon.MaxLength = 100
        Me.TextBoxStyleCartoon.Name = "TextBoxStyleCartoon"
        Me.TextBoxStyleCartoon.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxStyleCartoon.TabIndex = 768
        '
        'CheckBoxStyleActive
        '
        Me.CheckBoxStyleActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxStyleActive.AutoSize = True
        Me.CheckBoxStyleActive.Location = New System.Drawing.Point(1371, 531)
        Me.CheckBoxStyleActive.Name = "CheckBoxStyleActive"
        Me.CheckBoxStyleActive.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxStyleActive.TabIndex = 770
        Me.CheckBoxStyleActive.Text = "Active"
        Me.CheckBoxStyleActive.UseVisualStyleBackColor = True
        '
        'TextBoxStyleNoDisplay
        '
        Me.TextBoxStyleNoDisplay.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxStyleNoDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleNoDisplay.Location = New System.Drawing.Point(262, 3)
        Me.TextBoxStyleNoDisplay.MaxLength = 100
        Me.TextBoxStyleNoDisplay.Name = "TextBoxStyleNoDisplay"
        Me.TextBoxStyleNoDisplay.Size = New System.Drawing.Size(168, 20)
        Me.TextBoxStyleNoDisplay.TabIndex = 771
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(209, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 13)
        Me.Label21.TabIndex = 772
        Me.Label21.Text = "Display"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(252, 59)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(58, 13)
        Me.Label33.TabIndex = 774
        Me.Label33.Text = "Style Code"
        '
        'TextBoxStyleCode
        '
        Me.TextBoxStyleCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleCode.Location = New System.Drawing.Point(313, 56)
        Me.TextBoxStyleCode.MaxLength = 100
        Me.TextBoxStyleCode.Name = "TextBoxStyleCode"
        Me.TextBoxStyleCode.Size = New System.Drawing.Size(117, 20)
        Me.TextBoxStyleCode.TabIndex = 773
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(1043, 533)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(57, 13)
        Me.Label34.TabIndex = 776
        Me.Label34.Text = "CTN/DOZ"
        '
        'TextBoxStyleCTN
        '
        Me.TextBoxStyleCTN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxStyleCTN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxStyleCTN.Location = New System.Drawing.Point(1108, 529)
        Me.TextBoxStyleCTN.MaxLength = 100
        Me.TextBoxStyleCTN.Name = "TextBoxStyleCTN"
        Me.TextBoxStyleCTN.Size = New System.Drawing.Size(83, 20)
        Me.TextBoxStyleCTN.TabIndex = 775
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Item Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Display Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Style"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Vat(%)"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Price"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Supplier"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Begining Stock"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "StockWarehouse2"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "StockWarehouse3"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Weight 2"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 180
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Weight3"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Beg. Size"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 60
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Beg. Size 2"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 90
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Beg. Size 3"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 60
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Beg. Size 2"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 80
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Beg. Size 3"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Beg. Meter"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Beg. Meter 2"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 180
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Beg. Meter 3"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Beg. Liter"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 60
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Beg. Liter 2"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 90
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Beg. Liter 3"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        Me.DataGridViewTextBoxColumn28.Width = 60
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Warehouse"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 80
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 80
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn31.HeaderText = "Grade"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Width = 80
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Cal. Type"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Width = 180
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Total U.Cost."
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Width = 80
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Chart of Accounts"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 60
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Req. Weight"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 90
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 60
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 80
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Total Cost"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Width = 80
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Width = 60
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Req. Weight"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 90
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn41.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Width = 60
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn42.Width = 80
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Total Cost"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 80
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 60
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Req. Weight"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Width = 90
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Visible = False
        Me.DataGridViewTextBoxColumn46.Width = 60
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Width = 80
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Total Cost"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Width = 80
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Wastage"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Width = 80
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.Visible = False
        Me.DataGridViewTextBoxColumn50.Width = 60
        '
        'DataGridViewTextBoxColumn51
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn51.HeaderText = "Req. Weight"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.Width = 90
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Width = 60
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.Width = 80
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.HeaderText = "Total Cost"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Width = 80
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.Width = 60
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.HeaderText = "Req. Weight"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.Width = 90
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.Width = 60
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.Width = 80
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.HeaderText = "Total Cost"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Width = 80
        '
        'StyleNo
        '
        Me.StyleNo.HeaderText = "Style No"
        Me.StyleNo.Name = "StyleNo"
        Me.StyleNo.ReadOnly = True
        Me.StyleNo.Width = 80
        '
        'StyleNoDisplay
        '
        Me.StyleNoDisplay.HeaderText = "Display"
        Me.StyleNoDisplay.Name = "StyleNoDisplay"
        Me.StyleNoDisplay.ReadOnly = True
        Me.StyleNoDisplay.Width = 120
        '
        'dgvProductName
        '
        Me.dgvProductName.HeaderText = "Product Name"
        Me.dgvProductName.Name = "dgvProductName"
        Me.dgvProductName.ReadOnly = True
        Me.dgvProductName.Width = 150
        '
        'SerialNo
        '
        Me.SerialNo.HeaderText = "Serial No"
        Me.SerialNo.Name = "SerialNo"
        Me.SerialNo.ReadOnly = True
        '
        'StyleCode
        '
        Me.StyleCode.HeaderText = "Code"
        Me.StyleCode.Name = "StyleCode"
        Me.StyleCode.ReadOnly = True
        '
        'Warranty
        '
        Me.Warranty.HeaderText = "Warranty"
        Me.Warranty.Name = "Warranty"
        Me.Warranty.ReadOnly = True
        '
        'Unit
        '
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        Me.Unit.ReadOnly = True
        '
        'Currency
        '
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        Me.Currency.ReadOnly = True
        '
        'NetWeight
        '
        Me.NetWeight.HeaderText = "Net Weight"
        Me.NetWeight.Name = "NetWeight"
        Me.NetWeight.ReadOnly = True
        '
        'WagesRate
        '
        Me.WagesRate.HeaderText = "Wages Rate"
        Me.WagesRate.Name = "WagesRate"
        Me.WagesRate.ReadOnly = True
        '
        'UnitCost
        '
        Me.UnitCost.HeaderText = "Unit Cost"
        Me.UnitCost.Name = "UnitCost"
        Me.UnitCost.ReadOnly = True
        '
        'UnitVat
        '
        Me.UnitVat.HeaderText = "Unit Vat"
        Me.UnitVat.Name = "UnitVat"
        Me.UnitVat.ReadOnly = True
        '
        'UnitTax
        '
        Me.UnitTax.HeaderText = "Unit Tax"
        Me.UnitTax.Name = "UnitTax"
        Me.UnitTax.ReadOnly = True
        '
        'TotalCost
        '
        Me.TotalCost.HeaderText = "Total Cost"
        Me.TotalCost.Name = "TotalCost"
        Me.TotalCost.ReadOnly = True
        '
        'MRP
        '
        Me.MRP.HeaderText = "MRP"
        Me.MRP.Name = "MRP"
        Me.MRP.ReadOnly = True
        '
        'Measurement
        '
        Me.Measurement.HeaderText = "Measurement"
        Me.Measurement.Name = "Measurement"
        Me.Measurement.ReadOnly = True
        '
        'StyleBeginingBalance
        '
        Me.StyleBeginingBalance.HeaderText = "Beg. Balance"
        Me.StyleBeginingBalance.Name = "StyleBeginingBalance"
        Me.StyleBeginingBalance.ReadOnly = True
        '
        'Description
        '
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        '
        'StyleGroup
        '
        Me.StyleGroup.HeaderText = "Group"
        Me.StyleGroup.Name = "StyleGroup"
        Me.StyleGroup.ReadOnly = True
        '
        'StyleSubGroup
        '
        Me.StyleSubGroup.HeaderText = "SubGroup"
        Me.StyleSubGroup.Name = "StyleSubGroup"
        Me.StyleSubGroup.ReadOnly = True
        '
        'StyleType
        '
        Me.StyleType.HeaderText = "Type"
        Me.StyleType.Name = "StyleType"
        Me.StyleType.ReadOnly = True
        '
        'StyleSize
        '
        Me.StyleSize.HeaderText = "Size"
        Me.StyleSize.Name = "StyleSize"
        Me.StyleSize.ReadOnly = True
        '
        'StyleStockInHand
        '
        Me.StyleStockInHand.HeaderText = "Stock In Hand"
        Me.StyleStockInHand.Name = "StyleStockInHand"
        Me.StyleStockInHand.ReadOnly = True
        '
        'StyleLength
        '
        Me.StyleLength.HeaderText = "Length"
        Me.StyleLength.Name = "StyleLength"
        Me.StyleLength.ReadOnly = True
        '
        'StyleHight
        '
        Me.StyleHight.HeaderText = "Hight"
        Me.StyleHight.Name = "StyleHight"
        Me.StyleHight.ReadOnly = True
        '
        'StyleWidth
        '
        Me.StyleWidth.HeaderText = "Width"
        Me.StyleWidth.Name = "StyleWidth"
        Me.StyleWidth.ReadOnly = True
        '
        'StyleGrossWeight
        '
        Me.StyleGrossWeight.HeaderText = "Weight"
        Me.StyleGrossWeight.Name = "StyleGrossWeight"
        Me.StyleGrossWeight.ReadOnly = True
        '
        'StyleCartoon
        '
        Me.StyleCartoon.HeaderText = "Cartoon"
        Me.StyleCartoon.Name = "StyleCartoon"
        Me.StyleCartoon.ReadOnly = True
        '
        'StyleCTN
        '
        Me.StyleCTN.HeaderText = "CTN"
        Me.StyleCTN.Name = "StyleCTN"
        Me.StyleCTN.ReadOnly = True
        '
        'DeleteItemFinishing
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DeleteItemFinishing.DefaultCellStyle = DataGridViewCellStyle4
        Me.DeleteItemFinishing.HeaderText = ""
        Me.DeleteItemFinishing.Name = "DeleteItemFinishing"
        Me.DeleteItemFinishing.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DeleteItemFinishing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DeleteItemFinishing.Width = 30
        '
        'FinishItemCode
        '
        Me.FinishItemCode.HeaderText = "Item Code"
        Me.FinishItemCode.Name = "FinishItemCode"
        Me.FinishItemCode.Visible = False
        Me.FinishItemCode.Width = 80
        '
        'FinishItemName
        '
        Me.FinishItemName.HeaderText = "Item Name"
        Me.FinishItemName.Name = "FinishItemName"
        Me.FinishItemName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FinishItemName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.FinishItemName.Width = 240
        '
        'FinishItemSearch
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FinishItemSearch.DefaultCellStyle = DataGridViewCellStyle5
        Me.FinishItemSearch.HeaderText = "Search"
        Me.FinishItemSearch.Name = "FinishItemSearch"
        Me.FinishItemSearch.Width = 60
        '
        'FinishItemRequiredQty
        '
        Me.FinishItemRequiredQty.HeaderText = "Req. Qty"
        Me.FinishItemRequiredQty.Name = "FinishItemRequiredQty"
        Me.FinishItemRequiredQty.Width = 80
        '
        'FinishItemActualConsumptionQty
        '
        Me.FinishItemActualConsumptionQty.HeaderText = "Cons. Qty"
        Me.FinishItemActualConsumptionQty.Name = "FinishItemActualConsumptionQty"
        Me.FinishItemActualConsumptionQty.Width = 80
        '
        'FinishItemWastage
        '
        Me.FinishItemWastage.HeaderText = "Wastage"
        Me.FinishItemWastage.Name = "FinishItemWastage"
        Me.FinishItemWastage.Width = 70
        '
        'FinishItemQtyUnit
        '
        Me.FinishItemQtyUnit.HeaderText = "Unit"
        Me.FinishItemQtyUnit.Name = "FinishItemQtyUnit"
        Me.FinishItemQtyUnit.Width = 60
        '
        'FinishItemRequiredWeight
        '
        Me.FinishItemRequiredWeight.HeaderText = "Req. Weight"
        Me.FinishItemRequiredWeight.Name = "FinishItemRequiredWeight"
        Me.FinishItemRequiredWeight.Width = 90
        '
        'FinishItemWeightUnit
        '
        Me.FinishItemWeightUnit.HeaderText = "Unit"
        Me.FinishItemWeightUnit.Name = "FinishItemWeightUnit"
        Me.FinishItemWeightUnit.Width = 60
        '
        'FinishItemUnitCost
        '
        Me.FinishItemUnitCost.HeaderText = "Unit Cost"
        Me.FinishItemUnitCost.Name = "FinishItemUnitCost"
        Me.FinishItemUnitCost.Width = 80
        '
        'FinishItemTotalCost
        '
        Me.FinishItemTotalCost.HeaderText = "Total Cost"
        Me.FinishItemTotalCost.Name = "FinishItemTotalCost"
        Me.FinishItemTotalCost.ReadOnly = True
        Me.FinishItemTotalCost.Width = 80
        '
        'DeleteItemSewing
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DeleteItemSewing.DefaultCellStyle = DataGridViewCellStyle6
        Me.DeleteItemSewing.HeaderText = ""
        Me.DeleteItemSewing.Name = "DeleteItemSewing"
        Me.DeleteItemSewing.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DeleteItemSewing.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DeleteItemSewing.Width = 30
        '
        'SewingItemCode
        '
        Me.SewingItemCode.HeaderText = "Item Code"
        Me.SewingItemCode.Name = "SewingItemCode"
        Me.SewingItemCode.Visible = False
        Me.SewingItemCode.Width = 80
        '
        'SewingItemName
        '
        Me.SewingItemName.HeaderText = "Item Name"
        Me.SewingItemName.Name = "SewingItemName"
        Me.SewingItemName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SewingItemName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.SewingItemName.Width = 240
        '
        'SewingItemSearch
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SewingItemSearch.DefaultCellStyle = DataGridViewCellStyle7
        Me.SewingItemSearch.HeaderText = "Search"
        Me.SewingItemSearch.Name = "SewingItemSearch"
        Me.SewingItemSearch.Width = 60
        '
        'SewingItemRequiredQty
        '
        Me.SewingItemRequiredQty.HeaderText = "Req. Qty"
        Me.SewingItemRequiredQty.Name = "SewingItemRequiredQty"
        Me.SewingItemRequiredQty.Width = 80
        '
        'SewingItemQtyUnit
        '
        Me.SewingItemQtyUnit.HeaderText = "Unit"
        Me.SewingItemQtyUnit.Name = "SewingItemQtyUnit"
        Me.SewingItemQtyUnit.Width = 60
        '
        'SewingItemActualConsumptionQty
        '
        Me.SewingItemActualConsumptionQty.HeaderText = "Cons. Qty"
        Me.SewingItemActualConsumptionQty.Name = "SewingItemActualConsumptionQty"
        Me.SewingItemActualConsumptionQty.Width = 80
        '
        'SewingItemWastage
        '
        Me.SewingItemWastage.HeaderText = "Wastage"
        Me.SewingItemWastage.Name = "SewingItemWastage"
        Me.SewingItemWastage.Width = 70
        '
        'SewingItemRequiredWeight
        '
        Me.SewingItemRequiredWeight.HeaderText = "Req. Weight"
        Me.SewingItemRequiredWeight.Name = "SewingItemRequiredWeight"
        Me.SewingItemRequiredWeight.Width = 90
        '
        'SewingItemWeightUnit
        '
        Me.SewingItemWeightUnit.HeaderText = "Unit"
        Me.SewingItemWeightUnit.Name = "SewingItemWeightUnit"
        Me.SewingItemWeightUnit.Width = 60
        '
        'SewingItemUnitCost
        '
        Me.SewingItemUnitCost.HeaderText = "Unit Cost"
        Me.SewingItemUnitCost.Name = "SewingItemUnitCost"
        Me.SewingItemUnitCost.Width = 80
        '
        'SewingItemTotalCost
        '
        Me.SewingItemTotalCost.HeaderText = "Total Cost"
        Me.SewingItemTotalCost.Name = "SewingItemTotalCost"
        Me.SewingItemTotalCost.ReadOnly = True
        Me.SewingItemTotalCost.Width = 80
        '
        'DeleteItemRaw
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DeleteItemRaw.DefaultCellStyle = DataGridViewCellStyle8
        Me.DeleteItemRaw.HeaderText = ""
        Me.DeleteItemRaw.Name = "DeleteItemRaw"
        Me.DeleteItemRaw.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DeleteItemRaw.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DeleteItemRaw.Width = 30
        '
        'RawItemCode
        '
        Me.RawItemCode.HeaderText = "Item Code"
        Me.RawItemCode.Name = "RawItemCode"
        Me.RawItemCode.Visible = False
        Me.RawItemCode.Width = 80
        '
        'RawItemName
        '
        Me.RawItemName.HeaderText = "Item Name"
        Me.RawItemName.Name = "RawItemName"
        Me.RawItemName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RawItemName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.RawItemName.Width = 240
        '
        'RawItemSearch
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RawItemSearch.DefaultCellStyle = DataGridViewCellStyle9
        Me.RawItemSearch.HeaderText = "Search"
        Me.RawItemSearch.Name = "RawItemSearch"
        Me.RawItemSearch.Width = 60
        '
        'RawItemRequiredQty
        '
        Me.RawItemRequiredQty.HeaderText = "Req. Qty"
        Me.RawItemRequiredQty.Name = "RawItemRequiredQty"
        Me.RawItemRequiredQty.Width = 80
        '
        'RawItemQtyUnit
        '
        Me.RawItemQtyUnit.HeaderText = "Unit"
        Me.RawItemQtyUnit.Name = "RawItemQtyUnit"
        Me.RawItemQtyUnit.Width = 60
        '
        'RawItemActualConsumptionQty
        '
        Me.RawItemActualConsumptionQty.HeaderText = "Cons. Qty"
        Me.RawItemActualConsumptionQty.Name = "RawItemActualConsumptionQty"
        Me.RawItemActualConsumptionQty.Width = 80
        '
        'RawItemWastage
        '
        Me.RawItemWastage.HeaderText = "Wastage"
        Me.RawItemWastage.Name = "RawItemWastage"
        Me.RawItemWastage.Width = 70
        '
        'RawItemRequiredWeight
        '
        Me.RawItemRequiredWeight.HeaderText = "Req. Weight"
        Me.RawItemRequiredWeight.Name = "RawItemRequiredWeight"
        Me.RawItemRequiredWeight.Width = 90
        '
        'RawItemWeightUnit
        '
        Me.RawItemWeightUnit.HeaderText = "Unit"
        Me.RawItemWeightUnit.Name = "RawItemWeightUnit"
        Me.RawItemWeightUnit.Width = 60
        '
        'RawItemUnitCost
        '
        Me.RawItemUnitCost.HeaderText = "Unit Cost"
        Me.RawItemUnitCost.Name = "RawItemUnitCost"
        Me.RawItemUnitCost.Width = 80
        '
        'RawItemTotalCost
        '
        Me.RawItemTotalCost.HeaderText = "Total Cost"
        Me.RawItemTotalCost.Name = "RawItemTotalCost"
        Me.RawItemTotalCost.ReadOnly = True
        Me.RawItemTotalCost.Width = 80
        '
        'scm_Styles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1435, 603)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.TextBoxStyleCTN)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TextBoxStyleCode)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBoxStyleNoDisplay)
        Me.Controls.Add(Me.CheckBoxStyleActive)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBoxStyleCartoon)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBoxStyleGrossWeight)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.TextBoxStyleWidth)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TextBoxStyleHight)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TextBoxStyleLength)
        Me.Controls.Add(Me.LabelStyleStockInHand)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.ComboBoxStyleSize)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.ComboBoxStyleType)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.ComboBoxStyleSubGroup)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.ComboBoxStyleGroup)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.TextBoxDescription)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBoxStyleBeginingBalance)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.DataGridViewFinish)
        Me.Controls.Add(Me.DataGridViewSewing)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DataGridViewRaw)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBoxMRP)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBoxTotalCost)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxUnitTax)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxUnitVat)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxUnitCost)
        Me.Controls.Add(Me.ComboBoxCurrency)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboBoxWagesRate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ComboBoxWarranty)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxMeasurement)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxSerialNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxNetWeight)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxUnit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonClearAll)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonShowAllProduct)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxStyleNo)
        Me.Name = "scm_Styles"
        Me.Text = "Styles"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridViewRaw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewSewing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewFinish, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents ButtonClearAll As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents StyleActive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ButtonShowAllProduct As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStyleNo As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxProductName As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNetWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSerialNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMeasurement As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxWarranty As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxWagesRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUnitCost As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUnitVat As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUnitTax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalCost As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMRP As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewRaw As System.Windows.Forms.DataGridView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewSewing As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewFinish As System.Windows.Forms.DataGridView
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStyleBeginingBalance As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents ComboBoxStyleGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleSubGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleType As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxStyleSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents LabelStyleStockInHand As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStyleLength As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStyleHight As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStyleWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStyleGrossWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStyleCartoon As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxStyleActive As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxStyleNoDisplay As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStyleCode As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBoxStyleCTN As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleNoDisplay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Warranty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WagesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitVat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitTax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Measurement As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleBeginingBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleSubGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleStockInHand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleLength As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleHight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleGrossWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleCartoon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StyleCTN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeleteItemFinishing As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents FinishItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishItemName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents FinishItemSearch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishItemRequiredQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishItemActualConsumptionQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishItemWastage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishItemQtyUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishItemRequiredWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishItemWeightUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishItemUnitCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FinishItemTotalCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeleteItemSewing As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents SewingItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SewingItemName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents SewingItemSearch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SewingItemRequiredQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SewingItemQtyUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SewingItemActualConsumptionQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SewingItemWastage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SewingItemRequiredWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SewingItemWeightUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SewingItemUnitCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SewingItemTotalCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeleteItemRaw As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents RawItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RawItemName As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents RawItemSearch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RawItemRequiredQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RawItemQtyUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RawItemActualConsumptionQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RawItemWastage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RawItemRequiredWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RawItemWeightUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RawItemUnitCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RawItemTotalCost As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
