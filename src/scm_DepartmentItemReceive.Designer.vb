Partial Class scm_DepartmentItemReceive
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.ButtonDraftList = New System.Windows.Forms.Button()
        Me.TextBoxReceiveAt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBoxIncludeDefaultVAT = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoBatch = New System.Windows.Forms.CheckBox()
        Me.DateTimePickerDeliveryTime = New System.Windows.Forms.DateTimePicker()
        Me.LabelDueDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBoxInvoiceType = New System.Windows.Forms.ComboBox()
        Me.TextBoxTotalSalePrice = New System.Windows.Forms.TextBox()
        Me.DateTimePickerDueDate = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxRounding = New System.Windows.Forms.CheckBox()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.ComboBoxReceiveFrom = New System.Windows.Forms.ComboBox()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxOrderNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelOrderDate = New System.Windows.Forms.Label()
        Me.DateTimePickerDeliveryDate = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.LabelReceiveDate = New System.Windows.Forms.Label()
        Me.TextBoxLessDiscountAmount = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelLessDiscount = New System.Windows.Forms.Label()
        Me.TextBoxTotalVAT = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelTotalVAT = New System.Windows.Forms.Label()
        Me.TextBoxTotalTradePrice = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelTotalTradePrice = New System.Windows.Forms.Label()
        Me.TextBoxNetInvoiceAmount = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelNetInvoiceAmount = New System.Windows.Forms.Label()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.TextBoxGRN = New System.Windows.Forms.TextBox()
        Me.LabelGRN = New System.Windows.Forms.Label()
        Me.CheckBoxAlternateVat = New System.Windows.Forms.CheckBox()
        Me.TextBoxNetInvoiceAmountModified = New System.Windows.Forms.TextBox()
        Me.LabelAlternateNetAmount = New System.Windows.Forms.Label()
        Me.LabelAlternateVAT = New System.Windows.Forms.Label()
        Me.TextBoxTotalVATModified = New System.Windows.Forms.TextBox()
        Me.ButtonInvoiceNumber = New System.Windows.Forms.Button()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxReceivedBy = New System.Windows.Forms.TextBox()
        Me.LabelReceivedBy = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New AlnoLia.CalendarColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaCostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVATP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxAutoVatP = New System.Windows.Forms.CheckBox()
        Me.LabelSaveAs = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ButtonSaveDraft = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelRemoveItem = New System.Windows.Forms.Label()
        Me.TextBoxItemCodeS = New System.Windows.Forms.TextBox()
        Me.LabelReceivingAt = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNo = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(68, 64)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(82, 20)
        Me.DateTimePickerDateTo.TabIndex = 978
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 979
        Me.Label4.Text = "Date To"
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 977
        Me.Label6.Text = "Date From"
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Location = New System.Drawing.Point(1052, 32)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(52, 24)
        Me.ButtonSearch.TabIndex = 975
        Me.ButtonSearch.Text = "Search"
        Me.ButtonSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'ButtonDraftList
        '
        Me.ButtonDraftList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDraftList.ForeColor = System.Drawing.Color.Black
        Me.ButtonDraftList.Location = New System.Drawing.Point(6, 88)
        Me.ButtonDraftList.Name = "ButtonDraftList"
        Me.ButtonDraftList.Size = New System.Drawing.Size(144, 23)
        Me.ButtonDraftList.TabIndex = 974
        Me.ButtonDraftList.Text = "Load Draft Invoice"
        Me.ButtonDraftList.UseVisualStyleBackColor = True
        '
        'TextBoxReceiveAt
        '
        Me.TextBoxReceiveAt.Enabled = False
        Me.TextBoxReceiveAt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReceiveAt.Location = New System.Drawing.Point(81, 12)
        Me.TextBoxReceiveAt.Name = "TextBoxReceiveAt"
        Me.TextBoxReceiveAt.Size = New System.Drawing.Size(125, 23)
        Me.TextBoxReceiveAt.TabIndex = 973
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 972
        Me.Label1.Text = "Receiving at:"
        '
        'CheckBoxIncludeDefaultVAT
        '
        Me.CheckBoxIncludeDefaultVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIncludeDefaultVAT.AutoSize = True
        Me.CheckBoxIncludeDefaultVAT.Location = New System.Drawing.Point(516, 64)
        Me.CheckBoxIncludeDefaultVAT.Name = "CheckBoxIncludeDefaultVAT"
        Me.CheckBoxIncludeDefaultVAT.Size = New System.Drawing.Size(186, 17)
        Me.CheckBoxIncludeDefaultVAT.TabIndex = 962
        Me.CheckBoxIncludeDefaultVAT.Text = "Include VAT/GST from item setup"
        Me.CheckBoxIncludeDefaultVAT.UseVisualStyleBackColor = True
        '
        'CheckBoxAutoBatch
        '
        Me.CheckBoxAutoBatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoBatch.AutoSize = True
        Me.CheckBoxAutoBatch.Location = New System.Drawing.Point(433, 64)
        Me.CheckBoxAutoBatch.Name = "CheckBoxAutoBatch"
        Me.CheckBoxAutoBatch.Size = New System.Drawing.Size(79, 17)
        Me.CheckBoxAutoBatch.TabIndex = 961
        Me.CheckBoxAutoBatch.Text = "Auto Batch"
        Me.CheckBoxAutoBatch.UseVisualStyleBackColor = True
        '
        'DateTimePickerDeliveryTime
        '
        Me.DateTimePickerDeliveryTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerDeliveryTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDeliveryTime.Location = New System.Drawing.Point(606, 33)
        Me.DateTimePickerDeliveryTime.Name = "DateTimePickerDeliveryTime"
        Me.DateTimePickerDeliveryTime.ShowUpDown = True
        Me.DateTimePickerDeliveryTime.Size = New System.Drawing.Size(75, 20)
        Me.DateTimePickerDeliveryTime.TabIndex = 958
        '
        'LabelDueDate
        '
        Me.LabelDueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDueDate.AutoSize = True
        Me.LabelDueDate.Location = New System.Drawing.Point(56, 406)
        Me.LabelDueDate.Name = "LabelDueDate"
        Me.LabelDueDate.Size = New System.Drawing.Size(56, 13)
        Me.LabelDueDate.TabIndex = 957
        Me.LabelDueDate.Text = "Due Date:"
        Me.LabelDueDate.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(40, 379)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 955
        Me.Label7.Text = "Invoice Type:"
        '
        'ComboBoxInvoiceType
        '
        Me.ComboBoxInvoiceType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxInvoiceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInvoiceType.FormattingEnabled = True
        Me.ComboBoxInvoiceType.Items.AddRange(New Object() {"Cash", "Credit"})
        Me.ComboBoxInvoiceType.Location = New System.Drawing.Point(117, 375)
        Me.ComboBoxInvoiceType.Name = "ComboBoxInvoiceType"
        Me.ComboBoxInvoiceType.Size = New System.Drawing.Size(103, 21)
        Me.ComboBoxInvoiceType.TabIndex = 954
        '
        'TextBoxTotalSalePrice
        '
        Me.TextBoxTotalSalePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalSalePrice.Enabled = False
        Me.TextBoxTotalSalePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalSalePrice.Location = New System.Drawing.Point(651, 375)
        Me.TextBoxTotalSalePrice.Name = "TextBoxTotalSalePrice"
        Me.TextBoxTotalSalePrice.Size = New System.Drawing.Size(86, 23)
        Me.TextBoxTotalSalePrice.TabIndex = 953
        Me.TextBoxTotalSalePrice.Text = "0"
        Me.TextBoxTotalSalePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DateTimePickerDueDate
        '
        Me.DateTimePickerDueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDueDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDueDate.Location = New System.Drawing.Point(117, 403)
        Me.DateTimePickerDueDate.Name = "DateTimePickerDueDate"
        Me.DateTimePickerDueDate.Size = New System.Drawing.Size(103, 20)
        Me.DateTimePickerDueDate.TabIndex = 956
        Me.DateTimePickerDueDate.Visible = False
        '
        'CheckBoxRounding
        '
        Me.CheckBoxRounding.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRounding.AutoSize = True
        Me.CheckBoxRounding.Location = New System.Drawing.Point(880, 64)
        Me.CheckBoxRounding.Name = "CheckBoxRounding"
        Me.CheckBoxRounding.Size = New System.Drawing.Size(72, 17)
        Me.CheckBoxRounding.TabIndex = 941
        Me.CheckBoxRounding.Text = "Rounding"
        Me.CheckBoxRounding.UseVisualStyleBackColor = True
        '
        'TextBoxVATPercent
        '
        Me.TextBoxVATPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVATPercent.Location = New System.Drawing.Point(820, 62)
        Me.TextBoxVATPercent.Name = "TextBoxVATPercent"
        Me.TextBoxVATPercent.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxVATPercent.TabIndex = 927
        Me.TextBoxVATPercent.Text = "0"
        Me.TextBoxVATPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(12, 165)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 919
        Me.ComboBoxProductName.Visible = False
        '
        'ComboBoxReceiveFrom
        '
        Me.ComboBoxReceiveFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReceiveFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReceiveFrom.BackColor = System.Drawing.SystemColors.Info
        Me.ComboBoxReceiveFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReceiveFrom.FormattingEnabled = True
        Me.ComboBoxReceiveFrom.Items.AddRange(New Object() {"Central", "Warehouse 2", "Warehouse 3"})
        Me.ComboBoxReceiveFrom.Location = New System.Drawing.Point(327, 8)
        Me.ComboBoxReceiveFrom.Name = "ComboBoxReceiveFrom"
        Me.ComboBoxReceiveFrom.Size = New System.Drawing.Size(356, 21)
        Me.ComboBoxReceiveFrom.Sorted = True
        Me.ComboBoxReceiveFrom.TabIndex = 912
        '
        'LabelSupplier
        '
        Me.LabelSupplier.AutoSize = True
        Me.LabelSupplier.Location = New System.Drawing.Point(212, 12)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.Size = New System.Drawing.Size(73, 13)
        Me.LabelSupplier.TabIndex = 921
        Me.LabelSupplier.Text = "Receive From"
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(327, 32)
        Me.TextBoxInvoiceNumber.MaxLength = 35
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(116, 23)
        Me.TextBoxInvoiceNumber.TabIndex = 915
        '
        'TextBoxOrderNo
        '
        Me.TextBoxOrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOrderNo.Location = New System.Drawing.Point(929, 32)
        Me.TextBoxOrderNo.Name = "TextBoxOrderNo"
        Me.TextBoxOrderNo.Size = New System.Drawing.Size(119, 23)
        Me.TextBoxOrderNo.TabIndex = 916
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(918, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 914
        Me.Label2.Text = ":"
        '
        'LabelOrderDate
        '
        Me.LabelOrderDate.AutoSize = True
        Me.LabelOrderDate.Location = New System.Drawing.Point(849, 37)
        Me.LabelOrderDate.Name = "LabelOrderDate"
        Me.LabelOrderDate.Size = New System.Drawing.Size(73, 13)
        Me.LabelOrderDate.TabIndex = 913
        Me.LabelOrderDate.Text = "Order Number"
        '
        'DateTimePickerDeliveryDate
        '
        Me.DateTimePickerDeliveryDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDeliveryDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDeliveryDate.Location = New System.Drawing.Point(524, 33)
        Me.DateTimePickerDeliveryDate.Name = "DateTimePickerDeliveryDate"
        Me.DateTimePickerDeliveryDate.Size = New System.Drawing.Size(80, 20)
        Me.DateTimePickerDeliveryDate.TabIndex = 917
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(512, 37)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(10, 13)
        Me.Label25.TabIndex = 940
        Me.Label25.Text = ":"
        '
        'LabelReceiveDate
        '
        Me.LabelReceiveDate.AutoSize = True
        Me.LabelReceiveDate.Location = New System.Drawing.Point(446, 37)
        Me.LabelReceiveDate.Name = "LabelReceiveDate"
        Me.LabelReceiveDate.Size = New System.Drawing.Size(65, 13)
        Me.LabelReceiveDate.TabIndex = 939
        Me.LabelReceiveDate.Text = "Date && Time"
        '
        'TextBoxLessDiscountAmount
        '
        Me.TextBoxLessDiscountAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLessDiscountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLessDiscountAmount.Location = New System.Drawing.Point(872, 421)
        Me.TextBoxLessDiscountAmount.Name = "TextBoxLessDiscountAmount"
        Me.TextBoxLessDiscountAmount.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxLessDiscountAmount.TabIndex = 920
        Me.TextBoxLessDiscountAmount.Text = "0"
        Me.TextBoxLessDiscountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(859, 425)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 13)
        Me.Label19.TabIndex = 938
        Me.Label19.Text = ":"
        '
        'LabelLessDiscount
        '
        Me.LabelLessDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLessDiscount.AutoSize = True
        Me.LabelLessDiscount.Location = New System.Drawing.Point(741, 425)
        Me.LabelLessDiscount.Name = "LabelLessDiscount"
        Me.LabelLessDiscount.Size = New System.Drawing.Size(113, 13)
        Me.LabelLessDiscount.TabIndex = 937
        Me.LabelLessDiscount.Text = "Less Discount Amount"
        '
        'TextBoxTotalVAT
        '
        Me.TextBoxTotalVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalVAT.Enabled = False
        Me.TextBoxTotalVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalVAT.Location = New System.Drawing.Point(872, 397)
        Me.TextBoxTotalVAT.Name = "TextBoxTotalVAT"
        Me.TextBoxTotalVAT.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxTotalVAT.TabIndex = 936
        Me.TextBoxTotalVAT.Text = "0"
        Me.TextBoxTotalVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(859, 402)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(10, 13)
        Me.Label21.TabIndex = 935
        Me.Label21.Text = ":"
        '
        'LabelTotalVAT
        '
        Me.LabelTotalVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalVAT.AutoSize = True
        Me.LabelTotalVAT.Location = New System.Drawing.Point(741, 402)
        Me.LabelTotalVAT.Name = "LabelTotalVAT"
        Me.LabelTotalVAT.Size = New System.Drawing.Size(82, 13)
        Me.LabelTotalVAT.TabIndex = 934
        Me.LabelTotalVAT.Text = "Total VAT/GST"
        '
        'TextBoxTotalTradePrice
        '
        Me.TextBoxTotalTradePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalTradePrice.Enabled = False
        Me.TextBoxTotalTradePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalTradePrice.Location = New System.Drawing.Point(872, 373)
        Me.TextBoxTotalTradePrice.Name = "TextBoxTotalTradePrice"
        Me.TextBoxTotalTradePrice.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxTotalTradePrice.TabIndex = 933
        Me.TextBoxTotalTradePrice.Text = "0"
        Me.TextBoxTotalTradePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(859, 377)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(10, 13)
        Me.Label23.TabIndex = 932
        Me.Label23.Text = ":"
        '
        'LabelTotalTradePrice
        '
        Me.LabelTotalTradePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalTradePrice.AutoSize = True
        Me.LabelTotalTradePrice.Location = New System.Drawing.Point(741, 377)
        Me.LabelTotalTradePrice.Name = "LabelTotalTradePrice"
        Me.LabelTotalTradePrice.Size = New System.Drawing.Size(89, 13)
        Me.LabelTotalTradePrice.TabIndex = 931
        Me.LabelTotalTradePrice.Text = "Total Trade Price"
        '
        'TextBoxNetInvoiceAmount
        '
        Me.TextBoxNetInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetInvoiceAmount.Enabled = False
        Me.TextBoxNetInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNetInvoiceAmount.Location = New System.Drawing.Point(872, 445)
        Me.TextBoxNetInvoiceAmount.Name = "TextBoxNetInvoiceAmount"
        Me.TextBoxNetInvoiceAmount.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxNetInvoiceAmount.TabIndex = 930
        Me.TextBoxNetInvoiceAmount.Text = "0"
        Me.TextBoxNetInvoiceAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(859, 449)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 13)
        Me.Label15.TabIndex = 929
        Me.Label15.Text = ":"
        '
        'LabelNetInvoiceAmount
        '
        Me.LabelNetInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNetInvoiceAmount.AutoSize = True
        Me.LabelNetInvoiceAmount.Location = New System.Drawing.Point(741, 449)
        Me.LabelNetInvoiceAmount.Name = "LabelNetInvoiceAmount"
        Me.LabelNetInvoiceAmount.Size = New System.Drawing.Size(101, 13)
        Me.LabelNetInvoiceAmount.TabIndex = 928
        Me.LabelNetInvoiceAmount.Text = "Net Invoice Amount"
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(92, 64)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 971
        Me.LabelItem.Text = "Item Code:"
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(30, 422)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(99, 36)
        Me.ButtonPrintPreview.TabIndex = 952
        Me.ButtonPrintPreview.Text = "&Print Preview"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'TextBoxGRN
        '
        Me.TextBoxGRN.Enabled = False
        Me.TextBoxGRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGRN.Location = New System.Drawing.Point(929, 8)
        Me.TextBoxGRN.Name = "TextBoxGRN"
        Me.TextBoxGRN.Size = New System.Drawing.Size(119, 23)
        Me.TextBoxGRN.TabIndex = 951
        '
        'LabelGRN
        '
        Me.LabelGRN.AutoSize = True
        Me.LabelGRN.Location = New System.Drawing.Point(890, 12)
        Me.LabelGRN.Name = "LabelGRN"
        Me.LabelGRN.Size = New System.Drawing.Size(37, 13)
        Me.LabelGRN.TabIndex = 950
        Me.LabelGRN.Text = "GRN :"
        '
        'CheckBoxAlternateVat
        '
        Me.CheckBoxAlternateVat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAlternateVat.AutoSize = True
        Me.CheckBoxAlternateVat.Location = New System.Drawing.Point(227, 377)
        Me.CheckBoxAlternateVat.Name = "CheckBoxAlternateVat"
        Me.CheckBoxAlternateVat.Size = New System.Drawing.Size(119, 17)
        Me.CheckBoxAlternateVat.TabIndex = 949
        Me.CheckBoxAlternateVat.Text = "Alternate VAT/GST"
        Me.CheckBoxAlternateVat.UseVisualStyleBackColor = True
        '
        'TextBoxNetInvoiceAmountModified
        '
        Me.TextBoxNetInvoiceAmountModified.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetInvoiceAmountModified.Enabled = False
        Me.TextBoxNetInvoiceAmountModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNetInvoiceAmountModified.Location = New System.Drawing.Point(482, 403)
        Me.TextBoxNetInvoiceAmountModified.Name = "TextBoxNetInvoiceAmountModified"
        Me.TextBoxNetInvoiceAmountModified.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxNetInvoiceAmountModified.TabIndex = 948
        Me.TextBoxNetInvoiceAmountModified.Text = "0"
        Me.TextBoxNetInvoiceAmountModified.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxNetInvoiceAmountModified.Visible = False
        '
        'LabelAlternateNetAmount
        '
        Me.LabelAlternateNetAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAlternateNetAmount.AutoSize = True
        Me.LabelAlternateNetAmount.Location = New System.Drawing.Point(348, 407)
        Me.LabelAlternateNetAmount.Name = "LabelAlternateNetAmount"
        Me.LabelAlternateNetAmount.Size = New System.Drawing.Size(111, 13)
        Me.LabelAlternateNetAmount.TabIndex = 947
        Me.LabelAlternateNetAmount.Text = "Alternate Net Amount:"
        Me.LabelAlternateNetAmount.Visible = False
        '
        'LabelAlternateVAT
        '
        Me.LabelAlternateVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAlternateVAT.AutoSize = True
        Me.LabelAlternateVAT.Location = New System.Drawing.Point(348, 379)
        Me.LabelAlternateVAT.Name = "LabelAlternateVAT"
        Me.LabelAlternateVAT.Size = New System.Drawing.Size(130, 13)
        Me.LabelAlternateVAT.TabIndex = 946
        Me.LabelAlternateVAT.Text = "Alternate Total VAT/GST:"
        Me.LabelAlternateVAT.Visible = False
        '
        'TextBoxTotalVATModified
        '
        Me.TextBoxTotalVATModified.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalVATModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalVATModified.Location = New System.Drawing.Point(482, 375)
        Me.TextBoxTotalVATModified.Name = "TextBoxTotalVATModified"
        Me.TextBoxTotalVATModified.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxTotalVATModified.TabIndex = 945
        Me.TextBoxTotalVATModified.Text = "0"
        Me.TextBoxTotalVATModified.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxTotalVATModified.Visible = False
        '
        'ButtonInvoiceNumber
        '
        Me.ButtonInvoiceNumber.Location = New System.Drawing.Point(211, 32)
        Me.ButtonInvoiceNumber.Name = "ButtonInvoiceNumber"
        Me.ButtonInvoiceNumber.Size = New System.Drawing.Size(116, 23)
        Me.ButtonInvoiceNumber.TabIndex = 944
        Me.ButtonInvoiceNumber.Text = "Final Invoice Number"
        Me.ButtonInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonInvoiceNumber.UseVisualStyleBackColor = True
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Location = New System.Drawing.Point(6, 273)
        Me.TextBoxRemarks.Multiline = True
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(144, 78)
        Me.TextBoxRemarks.TabIndex = 924
        '
        'LabelRemarks
        '
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.Location = New System.Drawing.Point(5, 255)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(49, 13)
        Me.LabelRemarks.TabIndex = 943
        Me.LabelRemarks.Text = "Remarks"
        '
        'TextBoxReceivedBy
        '
        Me.TextBoxReceivedBy.Location = New System.Drawing.Point(6, 231)
        Me.TextBoxReceivedBy.Name = "TextBoxReceivedBy"
        Me.TextBoxReceivedBy.Size = New System.Drawing.Size(144, 20)
        Me.TextBoxReceivedBy.TabIndex = 923
        '
        'LabelReceivedBy
        '
        Me.LabelReceivedBy.AutoSize = True
        Me.LabelReceivedBy.Location = New System.Drawing.Point(5, 211)
        Me.LabelReceivedBy.Name = "LabelReceivedBy"
        Me.LabelReceivedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelReceivedBy.TabIndex = 942
        Me.LabelReceivedBy.Text = "Received By"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.Navy
        Me.ButtonSave.Location = New System.Drawing.Point(779, 470)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(91, 36)
        Me.ButtonSave.TabIndex = 925
        Me.ButtonSave.Text = "Final &Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 125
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
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle19.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.ProductCode, Me.ProductCodeSearch, Me.dgvProductName, Me.Batch, Me.ItemThickness, Me.ItemCategory, Me.ItemGrade, Me.ExpireDate, Me.Qty, Me.dgvWeight, Me.dgvSize, Me.UnitPrice, Me.TotaCostPrice, Me.UnitSalePrice, Me.UnitVATP, Me.UnitVAT, Me.Stock, Me.TotalSalePrice, Me.TotalPrice})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(8, 87)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(953, 283)
        Me.DataGridView1.TabIndex = 926
        '
        'SN
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle21
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        '
        'ProductCode
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProductCode.DefaultCellStyle = DataGridViewCellStyle22
        Me.ProductCode.HeaderText = "Code"
        Me.ProductCode.MinimumWidth = 6
        Me.ProductCode.Name = "ProductCode"
        Me.ProductCode.ReadOnly = True
        '
        'ProductCodeSearch
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle23
        Me.ProductCodeSearch.HeaderText = "Search"
        Me.ProductCodeSearch.MinimumWidth = 6
        Me.ProductCodeSearch.Name = "ProductCodeSearch"
        Me.ProductCodeSearch.Visible = False
        Me.ProductCodeSearch.Width = 125
        '
        'dgvProductName
        '
        Me.dgvProductName.HeaderText = "Name"
        Me.dgvProductName.MinimumWidth = 6
        Me.dgvProductName.Name = "dgvProductName"
        Me.dgvProductName.Width = 200
        '
        'Batch
        '
        Me.Batch.HeaderText = "Batch /Lot"
        Me.Batch.MinimumWidth = 6
        Me.Batch.Name = "Batch"
        Me.Batch.Width = 60
        '
        'ItemThickness
        '
        Me.ItemThickness.HeaderText = "Thickness"
        Me.ItemThickness.Name = "ItemThickness"
        '
        'ItemCategory
        '
        Me.ItemCategory.HeaderText = "Category"
        Me.ItemCategory.Name = "ItemCategory"
        Me.ItemCategory.ReadOnly = True
        Me.ItemCategory.Width = 80
        '
        'ItemGrade
        '
        Me.ItemGrade.HeaderText = "Grade"
        Me.ItemGrade.Name = "ItemGrade"
        Me.ItemGrade.ReadOnly = True
        Me.ItemGrade.Width = 60
        '
        'ExpireDate
        '
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.ExpireDate.MinimumWidth = 6
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpireDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ExpireDate.Width = 90
        '
        'Qty
        '
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle46.NullValue = Nothing
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle46
        Me.Qty.HeaderText = "Qty"
        Me.Qty.MinimumWidth = 6
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 80
        '
        'dgvWeight
        '
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvWeight.DefaultCellStyle = DataGridViewCellStyle47
        Me.dgvWeight.HeaderText = "Weight"
        Me.dgvWeight.Name = "dgvWeight"
        Me.dgvWeight.Width = 80
        '
        'dgvSize
        '
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvSize.DefaultCellStyle = DataGridViewCellStyle51
        Me.dgvSize.HeaderText = "Size"
        Me.dgvSize.Name = "dgvSize"
        Me.dgvSize.Width = 80
        '
        'UnitPrice
        '
        DataGridViewCellStyle4.NullValue = Nothing
        Me.UnitPrice.DefaultCellStyle = DataGridViewCellStyle4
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
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitSalePrice.DefaultCellStyle = DataGridViewCellStyle5
        Me.UnitSalePrice.HeaderText = "Unit (S.P.)"
        Me.UnitSalePrice.MinimumWidth = 6
        Me.UnitSalePrice.Name = "UnitSalePrice"
        Me.UnitSalePrice.ReadOnly = True
        Me.UnitSalePrice.Width = 80
        '
        'UnitVATP
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitVATP.DefaultCellStyle = DataGridViewCellStyle6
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
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Stock.DefaultCellStyle = DataGridViewCellStyle7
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
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle8.NullValue = Nothing
        Me.TotalPrice.DefaultCellStyle = DataGridViewCellStyle8
        Me.TotalPrice.HeaderText = "Total (T.P.)"
        Me.TotalPrice.MinimumWidth = 6
        Me.TotalPrice.Name = "TotalPrice"
        Me.TotalPrice.ReadOnly = True
        Me.TotalPrice.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(68, 40)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(82, 20)
        Me.DateTimePickerDateFrom.TabIndex = 976
        '
        'CheckBoxAutoVatP
        '
        Me.CheckBoxAutoVatP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoVatP.AutoSize = True
        Me.CheckBoxAutoVatP.Checked = True
        Me.CheckBoxAutoVatP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAutoVatP.Location = New System.Drawing.Point(706, 64)
        Me.CheckBoxAutoVatP.Name = "CheckBoxAutoVatP"
        Me.CheckBoxAutoVatP.Size = New System.Drawing.Size(113, 17)
        Me.CheckBoxAutoVatP.TabIndex = 969
        Me.CheckBoxAutoVatP.Text = "Auto VAT/GST(%)"
        Me.CheckBoxAutoVatP.UseVisualStyleBackColor = True
        '
        'LabelSaveAs
        '
        Me.LabelSaveAs.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSaveAs.ForeColor = System.Drawing.Color.Yellow
        Me.LabelSaveAs.Location = New System.Drawing.Point(334, 62)
        Me.LabelSaveAs.Name = "LabelSaveAs"
        Me.LabelSaveAs.Size = New System.Drawing.Size(76, 19)
        Me.LabelSaveAs.TabIndex = 967
        Me.LabelSaveAs.Text = "Draft"
        Me.LabelSaveAs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(276, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 966
        Me.Label12.Text = "Save as:"
        '
        'ButtonSaveDraft
        '
        Me.ButtonSaveDraft.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSaveDraft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaveDraft.ForeColor = System.Drawing.Color.Green
        Me.ButtonSaveDraft.Location = New System.Drawing.Point(871, 470)
        Me.ButtonSaveDraft.Name = "ButtonSaveDraft"
        Me.ButtonSaveDraft.Size = New System.Drawing.Size(91, 36)
        Me.ButtonSaveDraft.TabIndex = 965
        Me.ButtonSaveDraft.Text = "Draft Save"
        Me.ButtonSaveDraft.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(564, 379)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 964
        Me.Label11.Text = "Total Sale Price"
        '
        'LabelRemoveItem
        '
        Me.LabelRemoveItem.AutoSize = True
        Me.LabelRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRemoveItem.Location = New System.Drawing.Point(7, 63)
        Me.LabelRemoveItem.Name = "LabelRemoveItem"
        Me.LabelRemoveItem.Size = New System.Drawing.Size(81, 13)
        Me.LabelRemoveItem.TabIndex = 963
        Me.LabelRemoveItem.Text = "Remove Item"
        '
        'TextBoxItemCodeS
        '
        Me.TextBoxItemCodeS.AcceptsReturn = True
        Me.TextBoxItemCodeS.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCodeS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCodeS.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemCodeS.Location = New System.Drawing.Point(169, 59)
        Me.TextBoxItemCodeS.MaxLength = 100
        Me.TextBoxItemCodeS.Name = "TextBoxItemCodeS"
        Me.TextBoxItemCodeS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCodeS.Size = New System.Drawing.Size(101, 24)
        Me.TextBoxItemCodeS.TabIndex = 970
        Me.TextBoxItemCodeS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelReceivingAt
        '
        Me.LabelReceivingAt.AutoSize = True
        Me.LabelReceivingAt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelReceivingAt.ForeColor = System.Drawing.Color.Navy
        Me.LabelReceivingAt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelReceivingAt.Location = New System.Drawing.Point(83, 40)
        Me.LabelReceivingAt.Name = "LabelReceivingAt"
        Me.LabelReceivingAt.Size = New System.Drawing.Size(0, 16)
        Me.LabelReceivingAt.TabIndex = 980
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxInvoiceNo)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.LabelReceivedBy)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox1.Controls.Add(Me.TextBoxReceivedBy)
        Me.GroupBox1.Controls.Add(Me.LabelRemarks)
        Me.GroupBox1.Controls.Add(Me.TextBoxRemarks)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox1.Controls.Add(Me.ButtonPrintPreview)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ButtonDraftList)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(965, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(156, 461)
        Me.GroupBox1.TabIndex = 981
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.TextBoxReceiveAt)
        Me.GroupBox2.Controls.Add(Me.LabelReceivingAt)
        Me.GroupBox2.Controls.Add(Me.ButtonInvoiceNumber)
        Me.GroupBox2.Controls.Add(Me.LabelGRN)
        Me.GroupBox2.Controls.Add(Me.TextBoxGRN)
        Me.GroupBox2.Controls.Add(Me.LabelReceiveDate)
        Me.GroupBox2.Controls.Add(Me.ButtonSearch)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerDeliveryDate)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LabelOrderDate)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBoxOrderNo)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerDeliveryTime)
        Me.GroupBox2.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.GroupBox2.Controls.Add(Me.LabelSupplier)
        Me.GroupBox2.Controls.Add(Me.ComboBoxReceiveFrom)
        Me.GroupBox2.Location = New System.Drawing.Point(0, -4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1121, 60)
        Me.GroupBox2.TabIndex = 982
        Me.GroupBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(6, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 23)
        Me.Button1.TabIndex = 980
        Me.Button1.Text = "Load Final Invoice"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 982
        Me.Label3.Text = "Invoice Number"
        '
        'TextBoxInvoiceNo
        '
        Me.TextBoxInvoiceNo.Location = New System.Drawing.Point(7, 162)
        Me.TextBoxInvoiceNo.Name = "TextBoxInvoiceNo"
        Me.TextBoxInvoiceNo.Size = New System.Drawing.Size(144, 20)
        Me.TextBoxInvoiceNo.TabIndex = 981
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(144, 24)
        Me.Button2.TabIndex = 983
        Me.Button2.Text = "Clear All"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'scm_DepartmentItemReceive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1121, 509)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CheckBoxIncludeDefaultVAT)
        Me.Controls.Add(Me.CheckBoxAutoBatch)
        Me.Controls.Add(Me.LabelDueDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboBoxInvoiceType)
        Me.Controls.Add(Me.TextBoxTotalSalePrice)
        Me.Controls.Add(Me.DateTimePickerDueDate)
        Me.Controls.Add(Me.CheckBoxRounding)
        Me.Controls.Add(Me.TextBoxVATPercent)
        Me.Controls.Add(Me.ComboBoxProductName)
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
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.CheckBoxAlternateVat)
        Me.Controls.Add(Me.TextBoxNetInvoiceAmountModified)
        Me.Controls.Add(Me.LabelAlternateNetAmount)
        Me.Controls.Add(Me.LabelAlternateVAT)
        Me.Controls.Add(Me.TextBoxTotalVATModified)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.CheckBoxAutoVatP)
        Me.Controls.Add(Me.LabelSaveAs)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ButtonSaveDraft)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LabelRemoveItem)
        Me.Controls.Add(Me.TextBoxItemCodeS)
        Me.Name = "scm_DepartmentItemReceive"
        Me.Text = "scm_DepartmentItemReceive"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
