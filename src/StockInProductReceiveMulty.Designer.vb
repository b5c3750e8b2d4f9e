Partial Class StockInProductReceiveMulty
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LabelOrderDate = New System.Windows.Forms.Label()
        Me.TextBoxOrderNo = New System.Windows.Forms.TextBox()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        Me.ComboBoxSupplier = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AutoBatch = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaCostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AutoVat = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UnitVATP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.TextBoxUserName = New System.Windows.Forms.TextBox()
        Me.LabelUserName = New System.Windows.Forms.Label()
        Me.ButtonAddNewProduct = New System.Windows.Forms.Button()
        Me.GroupBoxAccessVerification = New System.Windows.Forms.GroupBox()
        Me.TextBoxPreviousOutstandingAmount = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelPreviousOutstanding = New System.Windows.Forms.Label()
        Me.TextBoxAdjustmentAmount = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelAdjustAmount = New System.Windows.Forms.Label()
        Me.TextBoxNetInvoiceAmount = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelNetInvoiceAmount = New System.Windows.Forms.Label()
        Me.TextBoxTotalOutstandingAmount = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabelTotalOutstanding = New System.Windows.Forms.Label()
        Me.TextBoxLessDiscountAmount = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelLessDiscount = New System.Windows.Forms.Label()
        Me.TextBoxTotalVAT = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelTotalVAT = New System.Windows.Forms.Label()
        Me.TextBoxTotalTradePrice = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelTotalTradePrice = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LabelReceiveDate = New System.Windows.Forms.Label()
        Me.DateTimePickerDeliveryDate = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxRounding = New System.Windows.Forms.CheckBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.TextBoxReceivedBy = New System.Windows.Forms.TextBox()
        Me.LabelReceivedBy = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.ButtonInvoiceNumber = New System.Windows.Forms.Button()
        Me.TextBoxTotalVATModified = New System.Windows.Forms.TextBox()
        Me.LabelAlternateVAT = New System.Windows.Forms.Label()
        Me.TextBoxNetInvoiceAmountModified = New System.Windows.Forms.TextBox()
        Me.LabelAlternateNetAmount = New System.Windows.Forms.Label()
        Me.CheckBoxAlternateVat = New System.Windows.Forms.CheckBox()
        Me.TextBoxGRN = New System.Windows.Forms.TextBox()
        Me.LabelGRN = New System.Windows.Forms.Label()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.ComboBoxProductGroup = New System.Windows.Forms.ComboBox()
        Me.LabelSelectByGroup = New System.Windows.Forms.Label()
        Me.textboxAdjustmentDetails = New System.Windows.Forms.TextBox()
        Me.ComboBoxAdjustmentType = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMotherProduct = New System.Windows.Forms.ComboBox()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonAddProduct = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxChallanCashReceive = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxTotalSalePrice = New System.Windows.Forms.TextBox()
        Me.ComboBoxInvoiceType = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DateTimePickerDueDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelDueDate = New System.Windows.Forms.Label()
        Me.DateTimePickerDeliveryTime = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBoxAutoBatch = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIncludeDefaultVAT = New System.Windows.Forms.CheckBox()
        Me.LabelRemoveItem = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonSaveDraft = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelSaveAs = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckBoxAutoVatP = New System.Windows.Forms.CheckBox()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.TextBoxItemCodeS = New System.Windows.Forms.TextBox()
        Me.DateTimePickerExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.ButtonDraftList = New System.Windows.Forms.Button()
        Me.ButtonStock = New System.Windows.Forms.Button()
        Me.ButtonCear = New System.Windows.Forms.Button()
        Me.ButtonItemStock = New System.Windows.Forms.Button()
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
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.TextBoxMasterInvoiceNo = New System.Windows.Forms.TextBox()
        Me.ButtonShowMasterInvoice = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonSummaryInvoice = New System.Windows.Forms.Button()
        Me.frmWait = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAccessVerification.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelOrderDate
        '
        Me.LabelOrderDate.AutoSize = True
        Me.LabelOrderDate.Location = New System.Drawing.Point(539, 31)
        Me.LabelOrderDate.Name = "LabelOrderDate"
        Me.LabelOrderDate.Size = New System.Drawing.Size(56, 13)
        Me.LabelOrderDate.TabIndex = 0
        Me.LabelOrderDate.Text = "Order No.:"
        '
        'TextBoxOrderNo
        '
        Me.TextBoxOrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOrderNo.Location = New System.Drawing.Point(601, 26)
        Me.TextBoxOrderNo.Name = "TextBoxOrderNo"
        Me.TextBoxOrderNo.Size = New System.Drawing.Size(125, 23)
        Me.TextBoxOrderNo.TabIndex = 5
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(118, 26)
        Me.TextBoxInvoiceNumber.MaxLength = 35
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(116, 23)
        Me.TextBoxInvoiceNumber.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(97, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = ":"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(97, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = ":"
        '
        'LabelSupplier
        '
        Me.LabelSupplier.AutoSize = True
        Me.LabelSupplier.Location = New System.Drawing.Point(4, 6)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.Size = New System.Drawing.Size(45, 13)
        Me.LabelSupplier.TabIndex = 6
        Me.LabelSupplier.Text = "Supplier"
        '
        'ComboBoxSupplier
        '
        Me.ComboBoxSupplier.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSupplier.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSupplier.BackColor = System.Drawing.SystemColors.Info
        Me.ComboBoxSupplier.FormattingEnabled = True
        Me.ComboBoxSupplier.Location = New System.Drawing.Point(118, 2)
        Me.ComboBoxSupplier.Name = "ComboBoxSupplier"
        Me.ComboBoxSupplier.Size = New System.Drawing.Size(356, 21)
        Me.ComboBoxSupplier.Sorted = True
        Me.ComboBoxSupplier.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.ProductCode, Me.ProductCodeSearch, Me.dgvProductName, Me.AutoBatch, Me.Batch, Me.ExpireDate, Me.Qty, Me.UnitPrice, Me.TotaCostPrice, Me.UnitSalePrice, Me.AutoVat, Me.UnitVATP, Me.UnitVAT, Me.Stock, Me.TotalSalePrice, Me.TotalPrice})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(4, 85)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(1035, 335)
        Me.DataGridView1.TabIndex = 7
        '
        'SN
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle13
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        '
        'ProductCode
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProductCode.DefaultCellStyle = DataGridViewCellStyle14
        Me.ProductCode.HeaderText = "Code"
        Me.ProductCode.MinimumWidth = 6
        Me.ProductCode.Name = "ProductCode"
        Me.ProductCode.ReadOnly = True
        Me.ProductCode.Width = 125
        '
        'ProductCodeSearch
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle12
        Me.ProductCodeSearch.HeaderText = "Search"
        Me.ProductCodeSearch.MinimumWidth = 6
        Me.ProductCodeSearch.Name = "ProductCodeSearch"
        Me.ProductCodeSearch.Width = 125
        '
        'dgvProductName
        '
        Me.dgvProductName.HeaderText = "Name"
        Me.dgvProductName.MinimumWidth = 6
        Me.dgvProductName.Name = "dgvProductName"
        Me.dgvProductName.Width = 200
        '
        'AutoBatch
        '
        Me.AutoBatch.HeaderText = "Auto"
        Me.AutoBatch.Name = "AutoBatch"
        Me.AutoBatch.Width = 40
        '
        'Batch
        '
        Me.Batch.HeaderText = "Batch /Lot"
        Me.Batch.MinimumWidth = 6
        Me.Batch.Name = "Batch"
        Me.Batch.ReadOnly = True
        Me.Batch.Width = 60
        '
        'ExpireDate
        '
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.ExpireDate.MinimumWidth = 6
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpireDate.Width = 90
        '
        'Qty
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.NullValue = Nothing
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle9
        Me.Qty.HeaderText = "Qty"
        Me.Qty.MinimumWidth = 6
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 80
        '
        'UnitPrice
        '
        DataGridViewCellStyle3.NullValue = Nothing
        Me.UnitPrice.DefaultCellStyle = DataGridViewCellStyle3
        Me.UnitPrice.HeaderText = "Unit (T.P.)"
        Me.UnitPrice.MinimumWidth = 6
        Me.UnitPrice.Name = "UnitPrice"
        Me.UnitPrice.Width = 70
        '
        'TotaCostPrice
        '
        Me.TotaCostPrice.HeaderText = "Total (T.P.)"
        Me.TotaCostPrice.MinimumWidth = 6
        Me.TotaCostPrice.Name = "TotaCostPrice"
        Me.TotaCostPrice.Width = 80
        '
        'UnitSalePrice
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitSalePrice.DefaultCellStyle = DataGridViewCellStyle4
        Me.UnitSalePrice.HeaderText = "Unit (S.P.)"
        Me.UnitSalePrice.MinimumWidth = 6
        Me.UnitSalePrice.Name = "UnitSalePrice"
        Me.UnitSalePrice.ReadOnly = True
        Me.UnitSalePrice.Width = 80
        '
        'AutoVat
        '
        Me.AutoVat.HeaderText = "Auto"
        Me.AutoVat.MinimumWidth = 6
        Me.AutoVat.Name = "AutoVat"
        Me.AutoVat.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AutoVat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.AutoVat.Width = 40
        '
        'UnitVATP
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitVATP.DefaultCellStyle = DataGridViewCellStyle5
        Me.UnitVATP.HeaderText = "Unit VAT /GST%"
        Me.UnitVATP.MinimumWidth = 6
        Me.UnitVATP.Name = "UnitVATP"
        Me.UnitVATP.ReadOnly = True
        Me.UnitVATP.Width = 75
        '
        'UnitVAT
        '
        Me.UnitVAT.HeaderText = "VAT /GST"
        Me.UnitVAT.MinimumWidth = 6
        Me.UnitVAT.Name = "UnitVAT"
        Me.UnitVAT.Width = 60
        '
        'Stock
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Stock.DefaultCellStyle = DataGridViewCellStyle6
        Me.Stock.HeaderText = "Stock"
        Me.Stock.MinimumWidth = 6
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        Me.Stock.Width = 60
        '
        'TotalSalePrice
        '
        Me.TotalSalePrice.HeaderText = "Total (S.P.)"
        Me.TotalSalePrice.MinimumWidth = 6
        Me.TotalSalePrice.Name = "TotalSalePrice"
        Me.TotalSalePrice.Width = 80
        '
        'TotalPrice
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.NullValue = Nothing
        Me.TotalPrice.DefaultCellStyle = DataGridViewCellStyle7
        Me.TotalPrice.HeaderText = "Net (T.P.)"
        Me.TotalPrice.MinimumWidth = 6
        Me.TotalPrice.Name = "TotalPrice"
        Me.TotalPrice.ReadOnly = True
        Me.TotalPrice.Width = 80
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(10, 165)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 4
        Me.ComboBoxProductName.Visible = False
        '
        'TextBoxVATPercent
        '
        Me.TextBoxVATPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVATPercent.Location = New System.Drawing.Point(913, 60)
        Me.TextBoxVATPercent.Name = "TextBoxVATPercent"
        Me.TextBoxVATPercent.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxVATPercent.TabIndex = 560
        Me.TextBoxVATPercent.Text = "0"
        Me.TextBoxVATPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPassword.Location = New System.Drawing.Point(5, 72)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPassword.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxPassword.TabIndex = 13
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(5, 56)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(53, 13)
        Me.LabelPassword.TabIndex = 564
        Me.LabelPassword.Text = "Password"
        '
        'TextBoxUserName
        '
        Me.TextBoxUserName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxUserName.Location = New System.Drawing.Point(5, 33)
        Me.TextBoxUserName.Name = "TextBoxUserName"
        Me.TextBoxUserName.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxUserName.TabIndex = 12
        '
        'LabelUserName
        '
        Me.LabelUserName.AutoSize = True
        Me.LabelUserName.Location = New System.Drawing.Point(5, 17)
        Me.LabelUserName.Name = "LabelUserName"
        Me.LabelUserName.Size = New System.Drawing.Size(60, 13)
        Me.LabelUserName.TabIndex = 561
        Me.LabelUserName.Text = "User Name"
        '
        'ButtonAddNewProduct
        '
        Me.ButtonAddNewProduct.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddNewProduct.Location = New System.Drawing.Point(1057, 200)
        Me.ButtonAddNewProduct.Name = "ButtonAddNewProduct"
        Me.ButtonAddNewProduct.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAddNewProduct.TabIndex = 14
        Me.ButtonAddNewProduct.Text = "Add Product"
        Me.ButtonAddNewProduct.UseVisualStyleBackColor = True
        Me.ButtonAddNewProduct.Visible = False
        '
        'GroupBoxAccessVerification
        '
        Me.GroupBoxAccessVerification.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxAccessVerification.Controls.Add(Me.LabelUserName)
        Me.GroupBoxAccessVerification.Controls.Add(Me.TextBoxUserName)
        Me.GroupBoxAccessVerification.Controls.Add(Me.TextBoxPassword)
        Me.GroupBoxAccessVerification.Controls.Add(Me.LabelPassword)
        Me.GroupBoxAccessVerification.Location = New System.Drawing.Point(889, 188)
        Me.GroupBoxAccessVerification.Name = "GroupBoxAccessVerification"
        Me.GroupBoxAccessVerification.Size = New System.Drawing.Size(107, 96)
        Me.GroupBoxAccessVerification.TabIndex = 568
        Me.GroupBoxAccessVerification.TabStop = False
        Me.GroupBoxAccessVerification.Text = "Access Check"
        Me.GroupBoxAccessVerification.Visible = False
        '
        'TextBoxPreviousOutstandingAmount
        '
        Me.TextBoxPreviousOutstandingAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPreviousOutstandingAmount.Enabled = False
        Me.TextBoxPreviousOutstandingAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPreviousOutstandingAmount.Location = New System.Drawing.Point(214, 331)
        Me.TextBoxPreviousOutstandingAmount.Name = "TextBoxPreviousOutstandingAmount"
        Me.TextBoxPreviousOutstandingAmount.Size = New System.Drawing.Size(112, 23)
        Me.TextBoxPreviousOutstandingAmount.TabIndex = 574
        Me.TextBoxPreviousOutstandingAmount.Text = "0"
        Me.TextBoxPreviousOutstandingAmount.Visible = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(198, 335)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 13)
        Me.Label9.TabIndex = 573
        Me.Label9.Text = ":"
        Me.Label9.Visible = False
        '
        'LabelPreviousOutstanding
        '
        Me.LabelPreviousOutstanding.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelPreviousOutstanding.AutoSize = True
        Me.LabelPreviousOutstanding.Location = New System.Drawing.Point(41, 335)
        Me.LabelPreviousOutstanding.Name = "LabelPreviousOutstanding"
        Me.LabelPreviousOutstanding.Size = New System.Drawing.Size(147, 13)
        Me.LabelPreviousOutstanding.TabIndex = 572
        Me.LabelPreviousOutstanding.Text = "Previous Outstanding Amount"
        Me.LabelPreviousOutstanding.Visible = False
        '
        'TextBoxAdjustmentAmount
        '
        Me.TextBoxAdjustmentAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAdjustmentAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAdjustmentAmount.Location = New System.Drawing.Point(214, 305)
        Me.TextBoxAdjustmentAmount.Name = "TextBoxAdjustmentAmount"
        Me.TextBoxAdjustmentAmount.Size = New System.Drawing.Size(112, 23)
        Me.TextBoxAdjustmentAmount.TabIndex = 6
        Me.TextBoxAdjustmentAmount.Text = "0"
        Me.TextBoxAdjustmentAmount.Visible = False
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(198, 309)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(10, 13)
        Me.Label13.TabIndex = 570
        Me.Label13.Text = ":"
        Me.Label13.Visible = False
        '
        'LabelAdjustAmount
        '
        Me.LabelAdjustAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelAdjustAmount.AutoSize = True
        Me.LabelAdjustAmount.Location = New System.Drawing.Point(41, 309)
        Me.LabelAdjustAmount.Name = "LabelAdjustAmount"
        Me.LabelAdjustAmount.Size = New System.Drawing.Size(98, 13)
        Me.LabelAdjustAmount.TabIndex = 569
        Me.LabelAdjustAmount.Text = "Adjustment Amount"
        Me.LabelAdjustAmount.Visible = False
        '
        'TextBoxNetInvoiceAmount
        '
        Me.TextBoxNetInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetInvoiceAmount.Enabled = False
        Me.TextBoxNetInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNetInvoiceAmount.Location = New System.Drawing.Point(952, 494)
        Me.TextBoxNetInvoiceAmount.Name = "TextBoxNetInvoiceAmount"
        Me.TextBoxNetInvoiceAmount.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxNetInvoiceAmount.TabIndex = 6
        Me.TextBoxNetInvoiceAmount.Text = "0"
        Me.TextBoxNetInvoiceAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(939, 498)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 13)
        Me.Label15.TabIndex = 579
        Me.Label15.Text = ":"
        '
        'LabelNetInvoiceAmount
        '
        Me.LabelNetInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNetInvoiceAmount.AutoSize = True
        Me.LabelNetInvoiceAmount.Location = New System.Drawing.Point(821, 498)
        Me.LabelNetInvoiceAmount.Name = "LabelNetInvoiceAmount"
        Me.LabelNetInvoiceAmount.Size = New System.Drawing.Size(101, 13)
        Me.LabelNetInvoiceAmount.TabIndex = 578
        Me.LabelNetInvoiceAmount.Text = "Net Invoice Amount"
        '
        'TextBoxTotalOutstandingAmount
        '
        Me.TextBoxTotalOutstandingAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalOutstandingAmount.Enabled = False
        Me.TextBoxTotalOutstandingAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalOutstandingAmount.Location = New System.Drawing.Point(214, 357)
        Me.TextBoxTotalOutstandingAmount.Name = "TextBoxTotalOutstandingAmount"
        Me.TextBoxTotalOutstandingAmount.Size = New System.Drawing.Size(112, 23)
        Me.TextBoxTotalOutstandingAmount.TabIndex = 577
        Me.TextBoxTotalOutstandingAmount.Text = "0"
        Me.TextBoxTotalOutstandingAmount.Visible = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(198, 361)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 13)
        Me.Label17.TabIndex = 576
        Me.Label17.Text = ":"
        Me.Label17.Visible = False
        '
        'LabelTotalOutstanding
        '
        Me.LabelTotalOutstanding.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalOutstanding.AutoSize = True
        Me.LabelTotalOutstanding.Location = New System.Drawing.Point(41, 361)
        Me.LabelTotalOutstanding.Name = "LabelTotalOutstanding"
        Me.LabelTotalOutstanding.Size = New System.Drawing.Size(130, 13)
        Me.LabelTotalOutstanding.TabIndex = 575
        Me.LabelTotalOutstanding.Text = "Total Outstanding Amount"
        Me.LabelTotalOutstanding.Visible = False
        '
        'TextBoxLessDiscountAmount
        '
        Me.TextBoxLessDiscountAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLessDiscountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLessDiscountAmount.Location = New System.Drawing.Point(952, 470)
        Me.TextBoxLessDiscountAmount.Name = "TextBoxLessDiscountAmount"
        Me.TextBoxLessDiscountAmount.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxLessDiscountAmount.TabIndex = 8
        Me.TextBoxLessDiscountAmount.Text = "0"
        Me.TextBoxLessDiscountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(939, 474)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 13)
        Me.Label19.TabIndex = 588
        Me.Label19.Text = ":"
        '
        'LabelLessDiscount
        '
        Me.LabelLessDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLessDiscount.AutoSize = True
        Me.LabelLessDiscount.Location = New System.Drawing.Point(821, 474)
        Me.LabelLessDiscount.Name = "LabelLessDiscount"
        Me.LabelLessDiscount.Size = New System.Drawing.Size(113, 13)
        Me.LabelLessDiscount.TabIndex = 587
        Me.LabelLessDiscount.Text = "Less Discount Amount"
        '
        'TextBoxTotalVAT
        '
        Me.TextBoxTotalVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalVAT.Enabled = False
        Me.TextBoxTotalVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalVAT.Location = New System.Drawing.Point(952, 446)
        Me.TextBoxTotalVAT.Name = "TextBoxTotalVAT"
        Me.TextBoxTotalVAT.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxTotalVAT.TabIndex = 586
        Me.TextBoxTotalVAT.Text = "0"
        Me.TextBoxTotalVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(939, 451)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(10, 13)
        Me.Label21.TabIndex = 585
        Me.Label21.Text = ":"
        '
        'LabelTotalVAT
        '
        Me.LabelTotalVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalVAT.AutoSize = True
        Me.LabelTotalVAT.Location = New System.Drawing.Point(821, 451)
        Me.LabelTotalVAT.Name = "LabelTotalVAT"
        Me.LabelTotalVAT.Size = New System.Drawing.Size(82, 13)
        Me.LabelTotalVAT.TabIndex = 584
        Me.LabelTotalVAT.Text = "Total VAT/GST"
        '
        'TextBoxTotalTradePrice
        '
        Me.TextBoxTotalTradePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalTradePrice.Enabled = False
        Me.TextBoxTotalTradePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalTradePrice.Location = New System.Drawing.Point(952, 422)
        Me.TextBoxTotalTradePrice.Name = "TextBoxTotalTradePrice"
        Me.TextBoxTotalTradePrice.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxTotalTradePrice.TabIndex = 583
        Me.TextBoxTotalTradePrice.Text = "0"
        Me.TextBoxTotalTradePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(939, 426)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(10, 13)
        Me.Label23.TabIndex = 582
        Me.Label23.Text = ":"
        '
        'LabelTotalTradePrice
        '
        Me.LabelTotalTradePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalTradePrice.AutoSize = True
        Me.LabelTotalTradePrice.Location = New System.Drawing.Point(821, 426)
        Me.LabelTotalTradePrice.Name = "LabelTotalTradePrice"
        Me.LabelTotalTradePrice.Size = New System.Drawing.Size(89, 13)
        Me.LabelTotalTradePrice.TabIndex = 581
        Me.LabelTotalTradePrice.Text = "Total Trade Price"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(303, 31)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(10, 13)
        Me.Label25.TabIndex = 591
        Me.Label25.Text = ":"
        '
        'LabelReceiveDate
        '
        Me.LabelReceiveDate.AutoSize = True
        Me.LabelReceiveDate.Location = New System.Drawing.Point(237, 31)
        Me.LabelReceiveDate.Name = "LabelReceiveDate"
        Me.LabelReceiveDate.Size = New System.Drawing.Size(65, 13)
        Me.LabelReceiveDate.TabIndex = 590
        Me.LabelReceiveDate.Text = "Date && Time"
        '
        'DateTimePickerDeliveryDate
        '
        Me.DateTimePickerDeliveryDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDeliveryDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDeliveryDate.Location = New System.Drawing.Point(315, 27)
        Me.DateTimePickerDeliveryDate.Name = "DateTimePickerDeliveryDate"
        Me.DateTimePickerDeliveryDate.Size = New System.Drawing.Size(80, 20)
        Me.DateTimePickerDeliveryDate.TabIndex = 2
        '
        'CheckBoxRounding
        '
        Me.CheckBoxRounding.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRounding.AutoSize = True
        Me.CheckBoxRounding.Location = New System.Drawing.Point(972, 62)
        Me.CheckBoxRounding.Name = "CheckBoxRounding"
        Me.CheckBoxRounding.Size = New System.Drawing.Size(72, 17)
        Me.CheckBoxRounding.TabIndex = 593
        Me.CheckBoxRounding.Text = "Rounding"
        Me.CheckBoxRounding.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.Navy
        Me.ButtonSave.Location = New System.Drawing.Point(1046, 481)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(99, 36)
        Me.ButtonSave.TabIndex = 11
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'TextBoxReceivedBy
        '
        Me.TextBoxReceivedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceivedBy.Location = New System.Drawing.Point(1043, 251)
        Me.TextBoxReceivedBy.Name = "TextBoxReceivedBy"
        Me.TextBoxReceivedBy.Size = New System.Drawing.Size(103, 20)
        Me.TextBoxReceivedBy.TabIndex = 7
        '
        'LabelReceivedBy
        '
        Me.LabelReceivedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelReceivedBy.AutoSize = True
        Me.LabelReceivedBy.Location = New System.Drawing.Point(1042, 231)
        Me.LabelReceivedBy.Name = "LabelReceivedBy"
        Me.LabelReceivedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelReceivedBy.TabIndex = 595
        Me.LabelReceivedBy.Text = "Received By"
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.Location = New System.Drawing.Point(1043, 293)
        Me.TextBoxRemarks.Multiline = True
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(103, 59)
        Me.TextBoxRemarks.TabIndex = 8
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.Location = New System.Drawing.Point(1042, 275)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(49, 13)
        Me.LabelRemarks.TabIndex = 598
        Me.LabelRemarks.Text = "Remarks"
        '
        'ButtonInvoiceNumber
        '
        Me.ButtonInvoiceNumber.Location = New System.Drawing.Point(4, 26)
        Me.ButtonInvoiceNumber.Name = "ButtonInvoiceNumber"
        Me.ButtonInvoiceNumber.Size = New System.Drawing.Size(91, 23)
        Me.ButtonInvoiceNumber.TabIndex = 601
        Me.ButtonInvoiceNumber.Text = "Invoice Number"
        Me.ButtonInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonInvoiceNumber.UseVisualStyleBackColor = True
        '
        'TextBoxTotalVATModified
        '
        Me.TextBoxTotalVATModified.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalVATModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalVATModified.Location = New System.Drawing.Point(562, 424)
        Me.TextBoxTotalVATModified.Name = "TextBoxTotalVATModified"
        Me.TextBoxTotalVATModified.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxTotalVATModified.TabIndex = 602
        Me.TextBoxTotalVATModified.Text = "0"
        Me.TextBoxTotalVATModified.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxTotalVATModified.Visible = False
        '
        'LabelAlternateVAT
        '
        Me.LabelAlternateVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAlternateVAT.AutoSize = True
        Me.LabelAlternateVAT.Location = New System.Drawing.Point(428, 428)
        Me.LabelAlternateVAT.Name = "LabelAlternateVAT"
        Me.LabelAlternateVAT.Size = New System.Drawing.Size(130, 13)
        Me.LabelAlternateVAT.TabIndex = 603
        Me.LabelAlternateVAT.Text = "Alternate Total VAT/GST:"
        Me.LabelAlternateVAT.Visible = False
        '
        'TextBoxNetInvoiceAmountModified
        '
        Me.TextBoxNetInvoiceAmountModified.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetInvoiceAmountModified.Enabled = False
        Me.TextBoxNetInvoiceAmountModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNetInvoiceAmountModified.Location = New System.Drawing.Point(562, 452)
        Me.TextBoxNetInvoiceAmountModified.Name = "TextBoxNetInvoiceAmountModified"
        Me.TextBoxNetInvoiceAmountModified.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxNetInvoiceAmountModified.TabIndex = 606
        Me.TextBoxNetInvoiceAmountModified.Text = "0"
        Me.TextBoxNetInvoiceAmountModified.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxNetInvoiceAmountModified.Visible = False
        '
        'LabelAlternateNetAmount
        '
        Me.LabelAlternateNetAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAlternateNetAmount.AutoSize = True
        Me.LabelAlternateNetAmount.Location = New System.Drawing.Point(428, 456)
        Me.LabelAlternateNetAmount.Name = "LabelAlternateNetAmount"
        Me.LabelAlternateNetAmount.Size = New System.Drawing.Size(111, 13)
        Me.LabelAlternateNetAmount.TabIndex = 604
        Me.LabelAlternateNetAmount.Text = "Alternate Net Amount:"
        Me.LabelAlternateNetAmount.Visible = False
        '
        'CheckBoxAlternateVat
        '
        Me.CheckBoxAlternateVat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAlternateVat.AutoSize = True
        Me.CheckBoxAlternateVat.Location = New System.Drawing.Point(307, 426)
        Me.CheckBoxAlternateVat.Name = "CheckBoxAlternateVat"
        Me.CheckBoxAlternateVat.Size = New System.Drawing.Size(119, 17)
        Me.CheckBoxAlternateVat.TabIndex = 607
        Me.CheckBoxAlternateVat.Text = "Alternate VAT/GST"
        Me.CheckBoxAlternateVat.UseVisualStyleBackColor = True
        '
        'TextBoxGRN
        '
        Me.TextBoxGRN.Enabled = False
        Me.TextBoxGRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGRN.Location = New System.Drawing.Point(601, 2)
        Me.TextBoxGRN.Name = "TextBoxGRN"
        Me.TextBoxGRN.Size = New System.Drawing.Size(125, 23)
        Me.TextBoxGRN.TabIndex = 4
        '
        'LabelGRN
        '
        Me.LabelGRN.AutoSize = True
        Me.LabelGRN.Location = New System.Drawing.Point(558, 6)
        Me.LabelGRN.Name = "LabelGRN"
        Me.LabelGRN.Size = New System.Drawing.Size(37, 13)
        Me.LabelGRN.TabIndex = 608
        Me.LabelGRN.Text = "GRN :"
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(1046, 445)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(99, 36)
        Me.ButtonPrintPreview.TabIndex = 10
        Me.ButtonPrintPreview.Text = "&Print Preview"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'ComboBoxProductGroup
        '
        Me.ComboBoxProductGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxProductGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductGroup.FormattingEnabled = True
        Me.ComboBoxProductGroup.Location = New System.Drawing.Point(1043, 172)
        Me.ComboBoxProductGroup.Name = "ComboBoxProductGroup"
        Me.ComboBoxProductGroup.Size = New System.Drawing.Size(103, 21)
        Me.ComboBoxProductGroup.Sorted = True
        Me.ComboBoxProductGroup.TabIndex = 612
        '
        'LabelSelectByGroup
        '
        Me.LabelSelectByGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSelectByGroup.AutoSize = True
        Me.LabelSelectByGroup.Location = New System.Drawing.Point(1044, 155)
        Me.LabelSelectByGroup.Name = "LabelSelectByGroup"
        Me.LabelSelectByGroup.Size = New System.Drawing.Size(84, 13)
        Me.LabelSelectByGroup.TabIndex = 613
        Me.LabelSelectByGroup.Text = "Select By Group"
        '
        'textboxAdjustmentDetails
        '
        Me.textboxAdjustmentDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.textboxAdjustmentDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textboxAdjustmentDetails.Location = New System.Drawing.Point(331, 288)
        Me.textboxAdjustmentDetails.Name = "textboxAdjustmentDetails"
        Me.textboxAdjustmentDetails.Size = New System.Drawing.Size(181, 23)
        Me.textboxAdjustmentDetails.TabIndex = 614
        Me.textboxAdjustmentDetails.Visible = False
        '
        'ComboBoxAdjustmentType
        '
        Me.ComboBoxAdjustmentType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxAdjustmentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAdjustmentType.FormattingEnabled = True
        Me.ComboBoxAdjustmentType.Items.AddRange(New Object() {"Cash", "Bank", "Credit Note", "TAX"})
        Me.ComboBoxAdjustmentType.Location = New System.Drawing.Point(331, 263)
        Me.ComboBoxAdjustmentType.Name = "ComboBoxAdjustmentType"
        Me.ComboBoxAdjustmentType.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxAdjustmentType.TabIndex = 615
        Me.ComboBoxAdjustmentType.Visible = False
        '
        'ComboBoxMotherProduct
        '
        Me.ComboBoxMotherProduct.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxMotherProduct.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMotherProduct.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMotherProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMotherProduct.FormattingEnabled = True
        Me.ComboBoxMotherProduct.Location = New System.Drawing.Point(798, 2)
        Me.ComboBoxMotherProduct.Name = "ComboBoxMotherProduct"
        Me.ComboBoxMotherProduct.Size = New System.Drawing.Size(240, 21)
        Me.ComboBoxMotherProduct.Sorted = True
        Me.ComboBoxMotherProduct.TabIndex = 616
        '
        'TextBoxItemCode
        '
        Me.TextBoxItemCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemCode.Location = New System.Drawing.Point(798, 26)
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.TextBoxItemCode.Size = New System.Drawing.Size(118, 23)
        Me.TextBoxItemCode.TabIndex = 617
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(731, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 618
        Me.Label1.Text = "Mother Item"
        '
        'ButtonAddProduct
        '
        Me.ButtonAddProduct.Location = New System.Drawing.Point(919, 26)
        Me.ButtonAddProduct.Name = "ButtonAddProduct"
        Me.ButtonAddProduct.Size = New System.Drawing.Size(79, 23)
        Me.ButtonAddProduct.TabIndex = 619
        Me.ButtonAddProduct.Text = "Add Product"
        Me.ButtonAddProduct.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(731, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 620
        Me.Label4.Text = "Item Code"
        '
        'TextBoxChallanCashReceive
        '
        Me.TextBoxChallanCashReceive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxChallanCashReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxChallanCashReceive.Location = New System.Drawing.Point(817, 288)
        Me.TextBoxChallanCashReceive.Name = "TextBoxChallanCashReceive"
        Me.TextBoxChallanCashReceive.Size = New System.Drawing.Size(111, 23)
        Me.TextBoxChallanCashReceive.TabIndex = 621
        Me.TextBoxChallanCashReceive.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(812, 271)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(173, 13)
        Me.Label6.TabIndex = 622
        Me.Label6.Text = "Cash Receive in this challan:"
        Me.Label6.Visible = False
        '
        'TextBoxTotalSalePrice
        '
        Me.TextBoxTotalSalePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalSalePrice.Enabled = False
        Me.TextBoxTotalSalePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalSalePrice.Location = New System.Drawing.Point(731, 424)
        Me.TextBoxTotalSalePrice.Name = "TextBoxTotalSalePrice"
        Me.TextBoxTotalSalePrice.Size = New System.Drawing.Size(86, 23)
        Me.TextBoxTotalSalePrice.TabIndex = 623
        Me.TextBoxTotalSalePrice.Text = "0"
        Me.TextBoxTotalSalePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBoxInvoiceType
        '
        Me.ComboBoxInvoiceType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxInvoiceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInvoiceType.FormattingEnabled = True
        Me.ComboBoxInvoiceType.Items.AddRange(New Object() {"", "Cash", "Credit"})
        Me.ComboBoxInvoiceType.Location = New System.Drawing.Point(197, 424)
        Me.ComboBoxInvoiceType.Name = "ComboBoxInvoiceType"
        Me.ComboBoxInvoiceType.Size = New System.Drawing.Size(103, 21)
        Me.ComboBoxInvoiceType.TabIndex = 624
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(120, 428)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 625
        Me.Label7.Text = "Invoice Type:"
        '
        'DateTimePickerDueDate
        '
        Me.DateTimePickerDueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDueDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDueDate.Location = New System.Drawing.Point(197, 452)
        Me.DateTimePickerDueDate.Name = "DateTimePickerDueDate"
        Me.DateTimePickerDueDate.Size = New System.Drawing.Size(103, 20)
        Me.DateTimePickerDueDate.TabIndex = 626
        Me.DateTimePickerDueDate.Visible = False
        '
        'LabelDueDate
        '
        Me.LabelDueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDueDate.AutoSize = True
        Me.LabelDueDate.Location = New System.Drawing.Point(136, 455)
        Me.LabelDueDate.Name = "LabelDueDate"
        Me.LabelDueDate.Size = New System.Drawing.Size(56, 13)
        Me.LabelDueDate.TabIndex = 627
        Me.LabelDueDate.Text = "Due Date:"
        Me.LabelDueDate.Visible = False
        '
        'DateTimePickerDeliveryTime
        '
        Me.DateTimePickerDeliveryTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerDeliveryTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDeliveryTime.Location = New System.Drawing.Point(397, 27)
        Me.DateTimePickerDeliveryTime.Name = "DateTimePickerDeliveryTime"
        Me.DateTimePickerDeliveryTime.ShowUpDown = True
        Me.DateTimePickerDeliveryTime.Size = New System.Drawing.Size(76, 20)
        Me.DateTimePickerDeliveryTime.TabIndex = 628
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(104, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 20)
        Me.Label8.TabIndex = 629
        Me.Label8.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(104, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 20)
        Me.Label10.TabIndex = 630
        Me.Label10.Text = "*"
        '
        'CheckBoxAutoBatch
        '
        Me.CheckBoxAutoBatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoBatch.AutoSize = True
        Me.CheckBoxAutoBatch.Checked = True
        Me.CheckBoxAutoBatch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAutoBatch.Location = New System.Drawing.Point(531, 62)
        Me.CheckBoxAutoBatch.Name = "CheckBoxAutoBatch"
        Me.CheckBoxAutoBatch.Size = New System.Drawing.Size(79, 17)
        Me.CheckBoxAutoBatch.TabIndex = 631
        Me.CheckBoxAutoBatch.Text = "Auto Batch"
        Me.CheckBoxAutoBatch.UseVisualStyleBackColor = True
        '
        'CheckBoxIncludeDefaultVAT
        '
        Me.CheckBoxIncludeDefaultVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIncludeDefaultVAT.AutoSize = True
        Me.CheckBoxIncludeDefaultVAT.Location = New System.Drawing.Point(611, 62)
        Me.CheckBoxIncludeDefaultVAT.Name = "CheckBoxIncludeDefaultVAT"
        Me.CheckBoxIncludeDefaultVAT.Size = New System.Drawing.Size(186, 17)
        Me.CheckBoxIncludeDefaultVAT.TabIndex = 632
        Me.CheckBoxIncludeDefaultVAT.Text = "Include VAT/GST from item setup"
        Me.CheckBoxIncludeDefaultVAT.UseVisualStyleBackColor = True
        '
        'LabelRemoveItem
        '
        Me.LabelRemoveItem.AutoSize = True
        Me.LabelRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRemoveItem.Location = New System.Drawing.Point(5, 61)
        Me.LabelRemoveItem.Name = "LabelRemoveItem"
        Me.LabelRemoveItem.Size = New System.Drawing.Size(81, 13)
        Me.LabelRemoveItem.TabIndex = 634
        Me.LabelRemoveItem.Text = "Remove Item"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(644, 428)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 635
        Me.Label11.Text = "Total Sale Price"
        '
        'ButtonSaveDraft
        '
        Me.ButtonSaveDraft.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSaveDraft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaveDraft.ForeColor = System.Drawing.Color.Green
        Me.ButtonSaveDraft.Location = New System.Drawing.Point(1046, 408)
        Me.ButtonSaveDraft.Name = "ButtonSaveDraft"
        Me.ButtonSaveDraft.Size = New System.Drawing.Size(99, 36)
        Me.ButtonSaveDraft.TabIndex = 9
        Me.ButtonSaveDraft.Text = "Draft Save"
        Me.ButtonSaveDraft.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(415, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 637
        Me.Label12.Text = "Status:"
        '
        'LabelSaveAs
        '
        Me.LabelSaveAs.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSaveAs.ForeColor = System.Drawing.Color.Yellow
        Me.LabelSaveAs.Location = New System.Drawing.Point(458, 57)
        Me.LabelSaveAs.Name = "LabelSaveAs"
        Me.LabelSaveAs.Size = New System.Drawing.Size(69, 26)
        Me.LabelSaveAs.TabIndex = 638
        Me.LabelSaveAs.Text = "Draft"
        Me.LabelSaveAs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(-2, 54)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1046, 2)
        Me.Label16.TabIndex = 639
        '
        'CheckBoxAutoVatP
        '
        Me.CheckBoxAutoVatP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoVatP.AutoSize = True
        Me.CheckBoxAutoVatP.Checked = True
        Me.CheckBoxAutoVatP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAutoVatP.Location = New System.Drawing.Point(799, 62)
        Me.CheckBoxAutoVatP.Name = "CheckBoxAutoVatP"
        Me.CheckBoxAutoVatP.Size = New System.Drawing.Size(113, 17)
        Me.CheckBoxAutoVatP.TabIndex = 640
        Me.CheckBoxAutoVatP.Text = "Auto VAT/GST(%)"
        Me.CheckBoxAutoVatP.UseVisualStyleBackColor = True
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(131, 62)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 821
        Me.LabelItem.Text = "Item Code:"
        '
        'TextBoxItemCodeS
        '
        Me.TextBoxItemCodeS.AcceptsReturn = True
        Me.TextBoxItemCodeS.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCodeS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCodeS.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemCodeS.Location = New System.Drawing.Point(213, 57)
        Me.TextBoxItemCodeS.MaxLength = 100
        Me.TextBoxItemCodeS.Name = "TextBoxItemCodeS"
        Me.TextBoxItemCodeS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCodeS.Size = New System.Drawing.Size(124, 24)
        Me.TextBoxItemCodeS.TabIndex = 6
        Me.TextBoxItemCodeS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimePickerExpireDate
        '
        Me.DateTimePickerExpireDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerExpireDate.Location = New System.Drawing.Point(10, 198)
        Me.DateTimePickerExpireDate.Name = "DateTimePickerExpireDate"
        Me.DateTimePickerExpireDate.Size = New System.Drawing.Size(80, 20)
        Me.DateTimePickerExpireDate.TabIndex = 822
        Me.DateTimePickerExpireDate.Visible = False
        '
        'ButtonDraftList
        '
        Me.ButtonDraftList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDraftList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDraftList.ForeColor = System.Drawing.Color.Black
        Me.ButtonDraftList.Location = New System.Drawing.Point(1046, 356)
        Me.ButtonDraftList.Name = "ButtonDraftList"
        Me.ButtonDraftList.Size = New System.Drawing.Size(99, 36)
        Me.ButtonDraftList.TabIndex = 40
        Me.ButtonDraftList.Text = "Draft List"
        Me.ButtonDraftList.UseVisualStyleBackColor = True
        '
        'ButtonStock
        '
        Me.ButtonStock.Location = New System.Drawing.Point(478, 2)
        Me.ButtonStock.Name = "ButtonStock"
        Me.ButtonStock.Size = New System.Drawing.Size(55, 47)
        Me.ButtonStock.TabIndex = 30
        Me.ButtonStock.Text = "Stock"
        Me.ButtonStock.UseVisualStyleBackColor = True
        '
        'ButtonCear
        '
        Me.ButtonCear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCear.Location = New System.Drawing.Point(1053, 6)
        Me.ButtonCear.Name = "ButtonCear"
        Me.ButtonCear.Size = New System.Drawing.Size(79, 31)
        Me.ButtonCear.TabIndex = 823
        Me.ButtonCear.Text = "Clear Form"
        Me.ButtonCear.UseVisualStyleBackColor = True
        '
        'ButtonItemStock
        '
        Me.ButtonItemStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonItemStock.Location = New System.Drawing.Point(337, 56)
        Me.ButtonItemStock.Name = "ButtonItemStock"
        Me.ButtonItemStock.Size = New System.Drawing.Size(76, 26)
        Me.ButtonItemStock.TabIndex = 824
        Me.ButtonItemStock.Text = "Item Stock"
        Me.ButtonItemStock.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "VAT /GST"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 60
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn13.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 60
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Total (S.P.)"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn15.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Expire Date"
        Me.CalendarColumn1.MinimumWidth = 6
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 125
        '
        'TextBoxMasterInvoiceNo
        '
        Me.TextBoxMasterInvoiceNo.Location = New System.Drawing.Point(5, 19)
        Me.TextBoxMasterInvoiceNo.Name = "TextBoxMasterInvoiceNo"
        Me.TextBoxMasterInvoiceNo.Size = New System.Drawing.Size(95, 21)
        Me.TextBoxMasterInvoiceNo.TabIndex = 825
        '
        'ButtonShowMasterInvoice
        '
        Me.ButtonShowMasterInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShowMasterInvoice.Location = New System.Drawing.Point(5, 43)
        Me.ButtonShowMasterInvoice.Name = "ButtonShowMasterInvoice"
        Me.ButtonShowMasterInvoice.Size = New System.Drawing.Size(95, 23)
        Me.ButtonShowMasterInvoice.TabIndex = 828
        Me.ButtonShowMasterInvoice.Text = "Show Invoice"
        Me.ButtonShowMasterInvoice.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ButtonSummaryInvoice)
        Me.GroupBox1.Controls.Add(Me.TextBoxMasterInvoiceNo)
        Me.GroupBox1.Controls.Add(Me.ButtonShowMasterInvoice)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(1044, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(104, 98)
        Me.GroupBox1.TabIndex = 829
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Master Invoice"
        '
        'ButtonSummaryInvoice
        '
        Me.ButtonSummaryInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSummaryInvoice.Location = New System.Drawing.Point(6, 67)
        Me.ButtonSummaryInvoice.Name = "ButtonSummaryInvoice"
        Me.ButtonSummaryInvoice.Size = New System.Drawing.Size(95, 23)
        Me.ButtonSummaryInvoice.TabIndex = 829
        Me.ButtonSummaryInvoice.Text = "Show Summary"
        Me.ButtonSummaryInvoice.UseVisualStyleBackColor = True
        '
        'StockInProductReceiveMulty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 518)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonItemStock)
        Me.Controls.Add(Me.ButtonCear)
        Me.Controls.Add(Me.ButtonStock)
        Me.Controls.Add(Me.ButtonDraftList)
        Me.Controls.Add(Me.DateTimePickerExpireDate)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.TextBoxItemCodeS)
        Me.Controls.Add(Me.CheckBoxAutoVatP)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LabelSaveAs)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ButtonSaveDraft)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LabelRemoveItem)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.CheckBoxIncludeDefaultVAT)
        Me.Controls.Add(Me.CheckBoxAutoBatch)
        Me.Controls.Add(Me.DateTimePickerDeliveryTime)
        Me.Controls.Add(Me.LabelDueDate)
        Me.Controls.Add(Me.DateTimePickerDueDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboBoxInvoiceType)
        Me.Controls.Add(Me.TextBoxTotalSalePrice)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxChallanCashReceive)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonAddProduct)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Controls.Add(Me.ComboBoxMotherProduct)
        Me.Controls.Add(Me.ComboBoxAdjustmentType)
        Me.Controls.Add(Me.textboxAdjustmentDetails)
        Me.Controls.Add(Me.LabelSelectByGroup)
        Me.Controls.Add(Me.ComboBoxProductGroup)
        Me.Controls.Add(Me.ButtonPrintPreview)
        Me.Controls.Add(Me.TextBoxGRN)
        Me.Controls.Add(Me.LabelGRN)
        Me.Controls.Add(Me.CheckBoxAlternateVat)
        Me.Controls.Add(Me.TextBoxNetInvoiceAmountModified)
        Me.Controls.Add(Me.LabelAlternateNetAmount)
        Me.Controls.Add(Me.LabelAlternateVAT)
        Me.Controls.Add(Me.TextBoxTotalVATModified)
        Me.Controls.Add(Me.ButtonInvoiceNumber)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.TextBoxReceivedBy)
        Me.Controls.Add(Me.LabelReceivedBy)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.CheckBoxRounding)
        Me.Controls.Add(Me.DateTimePickerDeliveryDate)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.LabelReceiveDate)
        Me.Controls.Add(Me.TextBoxLessDiscountAmount)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.LabelLessDiscount)
        Me.Controls.Add(Me.TextBoxTotalVAT)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.LabelTotalVAT)
        Me.Controls.Add(Me.TextBoxTotalTradePrice)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.LabelTotalTradePrice)
        Me.Controls.Add(Me.TextBoxNetInvoiceAmount)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LabelNetInvoiceAmount)
        Me.Controls.Add(Me.TextBoxTotalOutstandingAmount)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.LabelTotalOutstanding)
        Me.Controls.Add(Me.TextBoxPreviousOutstandingAmount)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LabelPreviousOutstanding)
        Me.Controls.Add(Me.TextBoxAdjustmentAmount)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.LabelAdjustAmount)
        Me.Controls.Add(Me.GroupBoxAccessVerification)
        Me.Controls.Add(Me.ButtonAddNewProduct)
        Me.Controls.Add(Me.TextBoxVATPercent)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.ComboBoxSupplier)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelSupplier)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxOrderNo)
        Me.Controls.Add(Me.LabelOrderDate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        '
        'frmWait
        '
        Me.frmWait.AutoSize = True
        Me.frmWait.BackColor = System.Drawing.Color.LightYellow
        Me.frmWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.frmWait.Location = New System.Drawing.Point(420, 230)
        Me.frmWait.Name = "frmWait"
        Me.frmWait.Text = "Please wait..."
        Me.Controls.Add(Me.frmWait)
        Me.Name = "StockInProductReceiveMulty"
        Me.Text = "Product Receive"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAccessVerification.ResumeLayout(False)
        Me.GroupBoxAccessVerification.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
