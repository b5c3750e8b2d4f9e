<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class InventoryProfit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
        Me.TextBoxTotalCostPrice = New System.Windows.Forms.TextBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PRODUCT_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitCostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitSalesPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSalesPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Profit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProfitMargin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SUPPLIER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompanyTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxTotalSalesPrice = New System.Windows.Forms.TextBox()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxStatusOf = New System.Windows.Forms.ComboBox()
        Me.TextBoxCompanyType = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxTotalDiscount = New System.Windows.Forms.TextBox()
        Me.TextBoxNetProfit = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalProfit = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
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
        Me.ButtonSummary = New System.Windows.Forms.Button()
        Me.ButtonShowSummaryAllBranch = New System.Windows.Forms.Button()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxTotalCostPrice
        '
        Me.TextBoxTotalCostPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalCostPrice.Enabled = False
        Me.TextBoxTotalCostPrice.Location = New System.Drawing.Point(976, 393)
        Me.TextBoxTotalCostPrice.Name = "TextBoxTotalCostPrice"
        Me.TextBoxTotalCostPrice.Size = New System.Drawing.Size(123, 20)
        Me.TextBoxTotalCostPrice.TabIndex = 769
        Me.TextBoxTotalCostPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(980, 69)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(202, 43)
        Me.GroupBoxSearch.TabIndex = 767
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
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(7, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(187, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'ButtonShow
        '
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(370, 84)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(92, 25)
        Me.ButtonShow.TabIndex = 765
        Me.ButtonShow.Text = "&Show"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(257, 85)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(105, 22)
        Me.DTPTo.TabIndex = 764
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateTo.Location = New System.Drawing.Point(196, 88)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(57, 16)
        Me.LabelDateTo.TabIndex = 763
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(84, 86)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(105, 22)
        Me.DTPFrom.TabIndex = 762
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PRODUCT_CODE, Me.PRODUCT_NAME, Me.Batch, Me.QTY, Me.UnitCostPrice, Me.UnitSalesPrice, Me.TotalSalesPrice, Me.TotalCostPrice, Me.Profit, Me.ProfitMargin, Me.PRODUCT_SUPPLIER, Me.CompanyTitle})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 115)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(1176, 276)
        Me.DataGridView1.TabIndex = 766
        '
        'PRODUCT_CODE
        '
        Me.PRODUCT_CODE.HeaderText = "Item Code"
        Me.PRODUCT_CODE.MinimumWidth = 6
        Me.PRODUCT_CODE.Name = "PRODUCT_CODE"
        Me.PRODUCT_CODE.ReadOnly = True
        '
        'PRODUCT_NAME
        '
        Me.PRODUCT_NAME.HeaderText = "Item Name"
        Me.PRODUCT_NAME.MinimumWidth = 6
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.ReadOnly = True
        Me.PRODUCT_NAME.Width = 320
        '
        'Batch
        '
        DataGridViewCellStyle1.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.Batch.DefaultCellStyle = DataGridViewCellStyle1
        Me.Batch.HeaderText = "Batch No"
        Me.Batch.MinimumWidth = 6
        Me.Batch.Name = "Batch"
        Me.Batch.ReadOnly = True
        Me.Batch.Width = 80
        '
        'QTY
        '
        Me.QTY.HeaderText = "Quantity"
        Me.QTY.MinimumWidth = 6
        Me.QTY.Name = "QTY"
        Me.QTY.ReadOnly = True
        Me.QTY.Width = 60
        '
        'UnitCostPrice
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.UnitCostPrice.DefaultCellStyle = DataGridViewCellStyle2
        Me.UnitCostPrice.HeaderText = "Unit Cost Price"
        Me.UnitCostPrice.MinimumWidth = 6
        Me.UnitCostPrice.Name = "UnitCostPrice"
        Me.UnitCostPrice.ReadOnly = True
        Me.UnitCostPrice.Width = 120
        '
        'UnitSalesPrice
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        Me.UnitSalesPrice.DefaultCellStyle = DataGridViewCellStyle3
        Me.UnitSalesPrice.HeaderText = "Unit Sales Price"
        Me.UnitSalesPrice.MinimumWidth = 6
        Me.UnitSalesPrice.Name = "UnitSalesPrice"
        Me.UnitSalesPrice.ReadOnly = True
        Me.UnitSalesPrice.Width = 120
        '
        'TotalSalesPrice
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotalSalesPrice.DefaultCellStyle = DataGridViewCellStyle4
        Me.TotalSalesPrice.HeaderText = "Total Sales Price"
        Me.TotalSalesPrice.MinimumWidth = 6
        Me.TotalSalesPrice.Name = "TotalSalesPrice"
        Me.TotalSalesPrice.ReadOnly = True
        Me.TotalSalesPrice.Width = 120
        '
        'TotalCostPrice
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TotalCostPrice.DefaultCellStyle = DataGridViewCellStyle5
        Me.TotalCostPrice.HeaderText = "Total Cost Price"
        Me.TotalCostPrice.MinimumWidth = 6
        Me.TotalCostPrice.Name = "TotalCostPrice"
        Me.TotalCostPrice.ReadOnly = True
        Me.TotalCostPrice.Width = 120
        '
        'Profit
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Profit.DefaultCellStyle = DataGridViewCellStyle6
        Me.Profit.HeaderText = "Profit"
        Me.Profit.MinimumWidth = 6
        Me.Profit.Name = "Profit"
        Me.Profit.ReadOnly = True
        Me.Profit.Width = 120
        '
        'ProfitMargin
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ProfitMargin.DefaultCellStyle = DataGridViewCellStyle7
        Me.ProfitMargin.HeaderText = "Profit Margin(%)"
        Me.ProfitMargin.Name = "ProfitMargin"
        Me.ProfitMargin.ReadOnly = True
        Me.ProfitMargin.Width = 120
        '
        'PRODUCT_SUPPLIER
        '
        Me.PRODUCT_SUPPLIER.HeaderText = "Supplier"
        Me.PRODUCT_SUPPLIER.Name = "PRODUCT_SUPPLIER"
        Me.PRODUCT_SUPPLIER.ReadOnly = True
        Me.PRODUCT_SUPPLIER.Width = 200
        '
        'CompanyTitle
        '
        Me.CompanyTitle.HeaderText = "Company"
        Me.CompanyTitle.Name = "CompanyTitle"
        Me.CompanyTitle.ReadOnly = True
        Me.CompanyTitle.Visible = False
        '
        'TextBoxTotalSalesPrice
        '
        Me.TextBoxTotalSalesPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalSalesPrice.Enabled = False
        Me.TextBoxTotalSalesPrice.Location = New System.Drawing.Point(853, 393)
        Me.TextBoxTotalSalesPrice.Name = "TextBoxTotalSalesPrice"
        Me.TextBoxTotalSalesPrice.Size = New System.Drawing.Size(123, 20)
        Me.TextBoxTotalSalesPrice.TabIndex = 768
        Me.TextBoxTotalSalesPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateFrom.Location = New System.Drawing.Point(7, 88)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(71, 16)
        Me.LabelDateFrom.TabIndex = 761
        Me.LabelDateFrom.Text = "Date From"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(272, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 16)
        Me.Label1.TabIndex = 760
        Me.Label1.Text = "Status of"
        '
        'ComboBoxStatusOf
        '
        Me.ComboBoxStatusOf.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxStatusOf.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxStatusOf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStatusOf.FormattingEnabled = True
        Me.ComboBoxStatusOf.Location = New System.Drawing.Point(337, 21)
        Me.ComboBoxStatusOf.Name = "ComboBoxStatusOf"
        Me.ComboBoxStatusOf.Size = New System.Drawing.Size(352, 21)
        Me.ComboBoxStatusOf.Sorted = True
        Me.ComboBoxStatusOf.TabIndex = 757
        '
        'TextBoxCompanyType
        '
        Me.TextBoxCompanyType.Enabled = False
        Me.TextBoxCompanyType.Location = New System.Drawing.Point(110, 21)
        Me.TextBoxCompanyType.Name = "TextBoxCompanyType"
        Me.TextBoxCompanyType.Size = New System.Drawing.Size(141, 20)
        Me.TextBoxCompanyType.TabIndex = 759
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(7, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 16)
        Me.Label2.TabIndex = 758
        Me.Label2.Text = "Company Type"
        '
        'TextBoxTotalDiscount
        '
        Me.TextBoxTotalDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalDiscount.Enabled = False
        Me.TextBoxTotalDiscount.Location = New System.Drawing.Point(853, 418)
        Me.TextBoxTotalDiscount.Name = "TextBoxTotalDiscount"
        Me.TextBoxTotalDiscount.Size = New System.Drawing.Size(123, 20)
        Me.TextBoxTotalDiscount.TabIndex = 772
        Me.TextBoxTotalDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxNetProfit
        '
        Me.TextBoxNetProfit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetProfit.Enabled = False
        Me.TextBoxNetProfit.Location = New System.Drawing.Point(1099, 418)
        Me.TextBoxNetProfit.Name = "TextBoxNetProfit"
        Me.TextBoxNetProfit.Size = New System.Drawing.Size(123, 20)
        Me.TextBoxNetProfit.TabIndex = 774
        Me.TextBoxNetProfit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxTotalProfit
        '
        Me.TextBoxTotalProfit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalProfit.Enabled = False
        Me.TextBoxTotalProfit.Location = New System.Drawing.Point(1099, 393)
        Me.TextBoxTotalProfit.Name = "TextBoxTotalProfit"
        Me.TextBoxTotalProfit.Size = New System.Drawing.Size(123, 20)
        Me.TextBoxTotalProfit.TabIndex = 775
        Me.TextBoxTotalProfit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(771, 422)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 776
        Me.Label3.Text = "Total Discount"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1044, 422)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 777
        Me.Label4.Text = "Net Profit"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Item Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 250
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle8.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn3.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn5.HeaderText = "Sales Price"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn6.HeaderText = "Begining Stock"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn7.HeaderText = "Stock IN"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn8.HeaderText = "Stock OUT"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle13.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn9.HeaderText = "Current Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn10.HeaderText = "Purchase Stock Value"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn11.HeaderText = "Sales Stock Value"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Supplier"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 200
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'ButtonSummary
        '
        Me.ButtonSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonSummary.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonSummary.Location = New System.Drawing.Point(466, 84)
        Me.ButtonSummary.Name = "ButtonSummary"
        Me.ButtonSummary.Size = New System.Drawing.Size(184, 25)
        Me.ButtonSummary.TabIndex = 778
        Me.ButtonSummary.Text = "Show Summary (Date Wise)"
        '
        'ButtonShowSummaryAllBranch
        '
        Me.ButtonShowSummaryAllBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonShowSummaryAllBranch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowSummaryAllBranch.Location = New System.Drawing.Point(653, 84)
        Me.ButtonShowSummaryAllBranch.Name = "ButtonShowSummaryAllBranch"
        Me.ButtonShowSummaryAllBranch.Size = New System.Drawing.Size(184, 25)
        Me.ButtonShowSummaryAllBranch.TabIndex = 779
        Me.ButtonShowSummaryAllBranch.Text = "Show Summary (All Branch)"
        '
        'InventoryProfit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1188, 450)
        Me.Controls.Add(Me.ButtonShowSummaryAllBranch)
        Me.Controls.Add(Me.ButtonSummary)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxTotalProfit)
        Me.Controls.Add(Me.TextBoxNetProfit)
        Me.Controls.Add(Me.TextBoxTotalDiscount)
        Me.Controls.Add(Me.TextBoxTotalCostPrice)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxTotalSalesPrice)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxStatusOf)
        Me.Controls.Add(Me.TextBoxCompanyType)
        Me.Controls.Add(Me.Label2)
        Me.Name = "InventoryProfit"
        Me.Text = "InventoryProfit"
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxTotalCostPrice As TextBox
    Friend WithEvents GroupBoxSearch As GroupBox
    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents ButtonShow As Button
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents LabelDateTo As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxTotalSalesPrice As TextBox
    Friend WithEvents LabelDateFrom As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBoxStatusOf As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxCompanyType As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxTotalDiscount As TextBox
    Friend WithEvents TextBoxNetProfit As TextBox
    Friend WithEvents TextBoxTotalProfit As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_CODE As DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_NAME As DataGridViewTextBoxColumn
    Friend WithEvents Batch As DataGridViewTextBoxColumn
    Friend WithEvents QTY As DataGridViewTextBoxColumn
    Friend WithEvents UnitCostPrice As DataGridViewTextBoxColumn
    Friend WithEvents UnitSalesPrice As DataGridViewTextBoxColumn
    Friend WithEvents TotalSalesPrice As DataGridViewTextBoxColumn
    Friend WithEvents TotalCostPrice As DataGridViewTextBoxColumn
    Friend WithEvents Profit As DataGridViewTextBoxColumn
    Friend WithEvents ProfitMargin As DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_SUPPLIER As DataGridViewTextBoxColumn
    Friend WithEvents CompanyTitle As DataGridViewTextBoxColumn
    Friend WithEvents ButtonSummary As Button
    Friend WithEvents ButtonShowSummaryAllBranch As Button
End Class
