<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryStockStatus
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ComboBoxStatusOf = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxCompanyType = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalSalesStockValue = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalPurchaseStockValue = New System.Windows.Forms.TextBox()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.ButtonAllBranchSale = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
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
        Me.PRODUCT_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_CATEGORY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_BEGINING_STOCK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_IN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_Out = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock_Inhand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_UNIT_COST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SALES_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Purchase_Stock_Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sales_Stock_Value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxStatusOf
        '
        Me.ComboBoxStatusOf.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxStatusOf.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxStatusOf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStatusOf.FormattingEnabled = True
        Me.ComboBoxStatusOf.Location = New System.Drawing.Point(324, 6)
        Me.ComboBoxStatusOf.Name = "ComboBoxStatusOf"
        Me.ComboBoxStatusOf.Size = New System.Drawing.Size(260, 21)
        Me.ComboBoxStatusOf.Sorted = True
        Me.ComboBoxStatusOf.TabIndex = 742
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(259, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 745
        Me.Label1.Text = "Status of"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PRODUCT_CODE, Me.PRODUCT_NAME, Me.PRODUCT_CATEGORY, Me.PRODUCT_BEGINING_STOCK, Me.Total_IN, Me.Total_Out, Me.Stock_Inhand, Me.PRODUCT_UNIT_COST, Me.PRODUCT_SALES_PRICE, Me.Purchase_Stock_Value, Me.Sales_Stock_Value})
        Me.DataGridView1.Location = New System.Drawing.Point(8, 100)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(961, 288)
        Me.DataGridView1.TabIndex = 751
        '
        'ButtonShow
        '
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(372, 69)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(92, 25)
        Me.ButtonShow.TabIndex = 750
        Me.ButtonShow.Text = "&Show"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(259, 70)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(105, 22)
        Me.DTPTo.TabIndex = 749
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateTo.Location = New System.Drawing.Point(198, 73)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(56, 16)
        Me.LabelDateTo.TabIndex = 748
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(86, 71)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(105, 22)
        Me.DTPFrom.TabIndex = 747
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateFrom.Location = New System.Drawing.Point(9, 73)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(70, 16)
        Me.LabelDateFrom.TabIndex = 746
        Me.LabelDateFrom.Text = "Date From"
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(767, 54)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(202, 43)
        Me.GroupBoxSearch.TabIndex = 752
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(9, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 743
        Me.Label2.Text = "Company Type"
        '
        'TextBoxCompanyType
        '
        Me.TextBoxCompanyType.Enabled = False
        Me.TextBoxCompanyType.Location = New System.Drawing.Point(112, 6)
        Me.TextBoxCompanyType.Name = "TextBoxCompanyType"
        Me.TextBoxCompanyType.Size = New System.Drawing.Size(141, 20)
        Me.TextBoxCompanyType.TabIndex = 744
        '
        'TextBoxTotalSalesStockValue
        '
        Me.TextBoxTotalSalesStockValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalSalesStockValue.Enabled = False
        Me.TextBoxTotalSalesStockValue.Location = New System.Drawing.Point(832, 394)
        Me.TextBoxTotalSalesStockValue.Name = "TextBoxTotalSalesStockValue"
        Me.TextBoxTotalSalesStockValue.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxTotalSalesStockValue.TabIndex = 753
        '
        'TextBoxTotalPurchaseStockValue
        '
        Me.TextBoxTotalPurchaseStockValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalPurchaseStockValue.Enabled = False
        Me.TextBoxTotalPurchaseStockValue.Location = New System.Drawing.Point(729, 394)
        Me.TextBoxTotalPurchaseStockValue.Name = "TextBoxTotalPurchaseStockValue"
        Me.TextBoxTotalPurchaseStockValue.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxTotalPurchaseStockValue.TabIndex = 754
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonPrintPreview.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(470, 69)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(114, 25)
        Me.ButtonPrintPreview.TabIndex = 755
        Me.ButtonPrintPreview.Text = "&Print Preview"
        '
        'ButtonAllBranchSale
        '
        Me.ButtonAllBranchSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonAllBranchSale.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonAllBranchSale.Location = New System.Drawing.Point(590, 69)
        Me.ButtonAllBranchSale.Name = "ButtonAllBranchSale"
        Me.ButtonAllBranchSale.Size = New System.Drawing.Size(171, 25)
        Me.ButtonAllBranchSale.TabIndex = 756
        Me.ButtonAllBranchSale.Text = "&All Branch Sale"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(590, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 16)
        Me.Label3.TabIndex = 758
        Me.Label3.Text = "Department"
        '
        'ComboBoxDepartment
        '
        Me.ComboBoxDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDepartment.FormattingEnabled = True
        Me.ComboBoxDepartment.Location = New System.Drawing.Point(674, 6)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.ComboBoxDepartment.Size = New System.Drawing.Size(295, 21)
        Me.ComboBoxDepartment.Sorted = True
        Me.ComboBoxDepartment.TabIndex = 757
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(400, 396)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(319, 16)
        Me.Label4.TabIndex = 759
        Me.Label4.Text = "Total estimated purchase && sale value of  stock item:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(247, 425)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(721, 16)
        Me.Label5.TabIndex = 760
        Me.Label5.Text = "** Calculation is based on current stock quantity, current unit cost and current " & _
    "unit sale setting price which is not actual price"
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
        DataGridViewCellStyle1.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle1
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
        Me.DataGridViewTextBoxColumn5.HeaderText = "Sales Price"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Begining Stock"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn7.HeaderText = "Stock IN"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Stock OUT"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle3.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn9.HeaderText = "Current Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Purchase Stock Value"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Sales Stock Value"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'PRODUCT_CODE
        '
        Me.PRODUCT_CODE.HeaderText = "Item Code"
        Me.PRODUCT_CODE.MinimumWidth = 6
        Me.PRODUCT_CODE.Name = "PRODUCT_CODE"
        Me.PRODUCT_CODE.ReadOnly = True
        Me.PRODUCT_CODE.Width = 125
        '
        'PRODUCT_NAME
        '
        Me.PRODUCT_NAME.HeaderText = "Item Name"
        Me.PRODUCT_NAME.MinimumWidth = 6
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.ReadOnly = True
        Me.PRODUCT_NAME.Width = 300
        '
        'PRODUCT_CATEGORY
        '
        DataGridViewCellStyle4.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.PRODUCT_CATEGORY.DefaultCellStyle = DataGridViewCellStyle4
        Me.PRODUCT_CATEGORY.HeaderText = "Category"
        Me.PRODUCT_CATEGORY.MinimumWidth = 6
        Me.PRODUCT_CATEGORY.Name = "PRODUCT_CATEGORY"
        Me.PRODUCT_CATEGORY.ReadOnly = True
        Me.PRODUCT_CATEGORY.Width = 150
        '
        'PRODUCT_BEGINING_STOCK
        '
        Me.PRODUCT_BEGINING_STOCK.HeaderText = "Begining Stock"
        Me.PRODUCT_BEGINING_STOCK.MinimumWidth = 6
        Me.PRODUCT_BEGINING_STOCK.Name = "PRODUCT_BEGINING_STOCK"
        Me.PRODUCT_BEGINING_STOCK.ReadOnly = True
        Me.PRODUCT_BEGINING_STOCK.Width = 120
        '
        'Total_IN
        '
        Me.Total_IN.HeaderText = "Stock IN"
        Me.Total_IN.MinimumWidth = 6
        Me.Total_IN.Name = "Total_IN"
        Me.Total_IN.ReadOnly = True
        Me.Total_IN.Width = 120
        '
        'Total_Out
        '
        Me.Total_Out.HeaderText = "Stock OUT"
        Me.Total_Out.MinimumWidth = 6
        Me.Total_Out.Name = "Total_Out"
        Me.Total_Out.ReadOnly = True
        Me.Total_Out.Width = 120
        '
        'Stock_Inhand
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Stock_Inhand.DefaultCellStyle = DataGridViewCellStyle5
        Me.Stock_Inhand.HeaderText = "Current Stock"
        Me.Stock_Inhand.MinimumWidth = 6
        Me.Stock_Inhand.Name = "Stock_Inhand"
        Me.Stock_Inhand.ReadOnly = True
        Me.Stock_Inhand.Width = 120
        '
        'PRODUCT_UNIT_COST
        '
        Me.PRODUCT_UNIT_COST.HeaderText = "Unit Cost"
        Me.PRODUCT_UNIT_COST.MinimumWidth = 6
        Me.PRODUCT_UNIT_COST.Name = "PRODUCT_UNIT_COST"
        Me.PRODUCT_UNIT_COST.ReadOnly = True
        Me.PRODUCT_UNIT_COST.Width = 125
        '
        'PRODUCT_SALES_PRICE
        '
        Me.PRODUCT_SALES_PRICE.HeaderText = "Sales Price"
        Me.PRODUCT_SALES_PRICE.MinimumWidth = 6
        Me.PRODUCT_SALES_PRICE.Name = "PRODUCT_SALES_PRICE"
        Me.PRODUCT_SALES_PRICE.ReadOnly = True
        Me.PRODUCT_SALES_PRICE.Width = 125
        '
        'Purchase_Stock_Value
        '
        Me.Purchase_Stock_Value.HeaderText = "Purchase Stock Value"
        Me.Purchase_Stock_Value.MinimumWidth = 6
        Me.Purchase_Stock_Value.Name = "Purchase_Stock_Value"
        Me.Purchase_Stock_Value.ReadOnly = True
        Me.Purchase_Stock_Value.Width = 125
        '
        'Sales_Stock_Value
        '
        Me.Sales_Stock_Value.HeaderText = "Sales Stock Value"
        Me.Sales_Stock_Value.MinimumWidth = 6
        Me.Sales_Stock_Value.Name = "Sales_Stock_Value"
        Me.Sales_Stock_Value.ReadOnly = True
        Me.Sales_Stock_Value.Width = 125
        '
        'InventoryStockStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(973, 450)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBoxDepartment)
        Me.Controls.Add(Me.ButtonAllBranchSale)
        Me.Controls.Add(Me.ButtonPrintPreview)
        Me.Controls.Add(Me.TextBoxTotalPurchaseStockValue)
        Me.Controls.Add(Me.TextBoxTotalSalesStockValue)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxCompanyType)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxStatusOf)
        Me.Name = "InventoryStockStatus"
        Me.Text = "InventoryStockStatus"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBoxStatusOf As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ButtonShow As Button
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents LabelDateTo As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents LabelDateFrom As Label
    Friend WithEvents GroupBoxSearch As GroupBox
    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxCompanyType As TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_CODE As DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_NAME As DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_CATEGORY As DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_BEGINING_STOCK As DataGridViewTextBoxColumn
    Friend WithEvents Total_IN As DataGridViewTextBoxColumn
    Friend WithEvents Total_Out As DataGridViewTextBoxColumn
    Friend WithEvents Stock_Inhand As DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_UNIT_COST As DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_SALES_PRICE As DataGridViewTextBoxColumn
    Friend WithEvents Purchase_Stock_Value As DataGridViewTextBoxColumn
    Friend WithEvents Sales_Stock_Value As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxTotalSalesStockValue As TextBox
    Friend WithEvents TextBoxTotalPurchaseStockValue As TextBox
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents ButtonPrintPreview As Button
    Friend WithEvents ButtonAllBranchSale As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents ComboBoxDepartment As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
End Class
