Partial Class scm_SalesContract
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelPreparedBy = New System.Windows.Forms.Label()
        Me.TextBoxContractPreparedBy = New System.Windows.Forms.TextBox()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.ComboBoxContractPerson = New System.Windows.Forms.ComboBox()
        Me.StyleSubGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FactoryProposedDeliveryDate = New CalendarColumn()
        Me.BuyerProposedDeliveryDate = New CalendarColumn()
        Me.POOrderNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxContractMessage = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxContractNote = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.LabelSalesContractNumber = New System.Windows.Forms.Label()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxContractPreparedByDesignation = New System.Windows.Forms.TextBox()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxContractNo = New System.Windows.Forms.TextBox()
        Me.TextBoxContractPreparedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxContractPreparedByName = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn2 = New CalendarColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerContractDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelContractDate = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CalendarColumn1 = New CalendarColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxQuantityReference = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxBankACNo = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBankName = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelQuotationStatus = New System.Windows.Forms.Label()
        Me.ComboBoxContractStatus = New System.Windows.Forms.ComboBox()
        Me.TextBoxContractApprovedBy = New System.Windows.Forms.TextBox()
        Me.LabelApprovedBy = New System.Windows.Forms.Label()
        Me.TextBoxBankSwiftCode = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxBankAddress = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxBankBranch = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxTolerance = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerExpiryDate = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxShipmentNote = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxDescriptionOfGoods = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBoxQuantityUnit = New System.Windows.Forms.ComboBox()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ButtonSalesOrder = New System.Windows.Forms.Button()
        Me.TextBoxSalesOrderNumber = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxBuyerPhone = New System.Windows.Forms.TextBox()
        Me.TextBoxInsuranceNote = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimePickerShipmentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxBuyerName = New System.Windows.Forms.TextBox()
        Me.TextBoxBuyerAddress = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.TextBoxQuantity = New System.Windows.Forms.TextBox()
        Me.ComboBoxCustomer = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxPrice = New System.Windows.Forms.TextBox()
        Me.ComboBoxBankAccountName = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBoxSellerPhone = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBoxSellerName = New System.Windows.Forms.TextBox()
        Me.TextBoxSellerAddress = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBoxSeller = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPriceUnit = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCurrency = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPortOfLoading = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPortOfDischarge = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBoxPaymentNote = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxNotifyPartyPhone = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxNotifyParty = New System.Windows.Forms.TextBox()
        Me.TextBoxNotifyPartyAddress = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBoxNotifyParty = New System.Windows.Forms.ComboBox()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'LabelPreparedBy
        '
        Me.LabelPreparedBy.AutoSize = True
        Me.LabelPreparedBy.Location = New System.Drawing.Point(13, 223)
        Me.LabelPreparedBy.Name = "LabelPreparedBy"
        Me.LabelPreparedBy.Size = New System.Drawing.Size(65, 13)
        Me.LabelPreparedBy.TabIndex = 916
        Me.LabelPreparedBy.Text = "Prepared By"
        '
        'TextBoxContractPreparedBy
        '
        Me.TextBoxContractPreparedBy.Enabled = False
        Me.TextBoxContractPreparedBy.Location = New System.Drawing.Point(13, 239)
        Me.TextBoxContractPreparedBy.Name = "TextBoxContractPreparedBy"
        Me.TextBoxContractPreparedBy.Size = New System.Drawing.Size(188, 20)
        Me.TextBoxContractPreparedBy.TabIndex = 911
        '
        'LabelNote
        '
        Me.LabelNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelNote.AutoSize = True
        Me.LabelNote.Location = New System.Drawing.Point(82, 141)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(93, 13)
        Me.LabelNote.TabIndex = 917
        Me.LabelNote.Text = "Contract Message"
        '
        'ComboBoxContractPerson
        '
        Me.ComboBoxContractPerson.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxContractPerson.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxContractPerson.Enabled = False
        Me.ComboBoxContractPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxContractPerson.FormattingEnabled = True
        Me.ComboBoxContractPerson.Location = New System.Drawing.Point(13, 171)
        Me.ComboBoxContractPerson.Name = "ComboBoxContractPerson"
        Me.ComboBoxContractPerson.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxContractPerson.Sorted = True
        Me.ComboBoxContractPerson.TabIndex = 988
        '
        'StyleSubGroup
        '
        Me.StyleSubGroup.HeaderText = "Sub Group"
        Me.StyleSubGroup.Name = "StyleSubGroup"
        '
        'StyleGroup
        '
        Me.StyleGroup.HeaderText = "Group"
        Me.StyleGroup.Name = "StyleGroup"
        '
        'FactoryProposedDeliveryDate
        '
        Me.FactoryProposedDeliveryDate.HeaderText = "Factory Proposed Delivery Date"
        Me.FactoryProposedDeliveryDate.Name = "FactoryProposedDeliveryDate"
        Me.FactoryProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FactoryProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.FactoryProposedDeliveryDate.Width = 120
        '
        'BuyerProposedDeliveryDate
        '
        Me.BuyerProposedDeliveryDate.HeaderText = "Buyer Proposed Delivery Date"
        Me.BuyerProposedDeliveryDate.Name = "BuyerProposedDeliveryDate"
        Me.BuyerProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BuyerProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.BuyerProposedDeliveryDate.Width = 120
        '
        'POOrderNo
        '
        Me.POOrderNo.HeaderText = "PO Order No"
        Me.POOrderNo.Name = "POOrderNo"
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        '
        'Total
        '
        Me.Total.HeaderText = "Total"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Total.Width = 80
        '
        'AMOUNT
        '
        Me.AMOUNT.HeaderText = "Rate"
        Me.AMOUNT.Name = "AMOUNT"
        Me.AMOUNT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AMOUNT.Width = 80
        '
        'Unit
        '
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        '
        'StockQuantity
        '
        Me.StockQuantity.HeaderText = "Stock Quantity"
        Me.StockQuantity.Name = "StockQuantity"
        Me.StockQuantity.ReadOnly = True
        Me.StockQuantity.Width = 80
        '
        'InventoryDetails
        '
        Me.InventoryDetails.HeaderText = "Details"
        Me.InventoryDetails.Name = "InventoryDetails"
        '
        'dgvProductName
        '
        Me.dgvProductName.HeaderText = "Product Name"
        Me.dgvProductName.Name = "dgvProductName"
        Me.dgvProductName.Width = 200
        '
        'Qty
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle5
        Me.Qty.HeaderText = "Quantity"
        Me.Qty.Name = "Qty"
        '
        'StyleNo
        '
        Me.StyleNo.HeaderText = "StyleNo"
        Me.StyleNo.Name = "StyleNo"
        Me.StyleNo.Width = 120
        '
        'SN
        '
        Me.SN.HeaderText = "SN"
        Me.SN.Name = "SN"
        Me.SN.Width = 50
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(13, 14)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(188, 30)
        Me.ButtonClear.TabIndex = 922
        Me.ButtonClear.Text = "&Clear All"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'TextBoxContractMessage
        '
        Me.TextBoxContractMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxContractMessage.Location = New System.Drawing.Point(182, 137)
        Me.TextBoxContractMessage.Multiline = True
        Me.TextBoxContractMessage.Name = "TextBoxContractMessage"
        Me.TextBoxContractMessage.Size = New System.Drawing.Size(899, 38)
        Me.TextBoxContractMessage.TabIndex = 912
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.GroupBox3.Controls.Add(Me.TextBoxContractNote)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.ButtonClear)
        Me.GroupBox3.Controls.Add(Me.LabelPreparedBy)
        Me.GroupBox3.Controls.Add(Me.TextBoxContractPreparedBy)
        Me.GroupBox3.Controls.Add(Me.ButtonSearch)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox3.Controls.Add(Me.ComboBoxContractPerson)
        Me.GroupBox3.Controls.Add(Me.ButtonPrintPreview)
        Me.GroupBox3.Controls.Add(Me.LabelSalesContractNumber)
        Me.GroupBox3.Controls.Add(Me.CheckBoxPadPrint)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.TextBoxContractPreparedByDesignation)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.TextBoxContractNo)
        Me.GroupBox3.Controls.Add(Me.TextBoxContractPreparedByDepartment)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TextBoxContractPreparedByName)
        Me.GroupBox3.Location = New System.Drawing.Point(1114, 45)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 574)
        Me.GroupBox3.TabIndex = 1053
        Me.GroupBox3.TabStop = False
        '
        'TextBoxContractNote
        '
        Me.TextBoxContractNote.Location = New System.Drawing.Point(13, 425)
        Me.TextBoxContractNote.Multiline = True
        Me.TextBoxContractNote.Name = "TextBoxContractNote"
        Me.TextBoxContractNote.Size = New System.Drawing.Size(187, 54)
        Me.TextBoxContractNote.TabIndex = 1006
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 406)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 1007
        Me.Label7.Text = "Contract Note"
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSearch.Location = New System.Drawing.Point(147, 114)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(51, 22)
        Me.ButtonSearch.TabIndex = 834
        Me.ButtonSearch.Text = "Search"
        Me.ButtonSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(77, 48)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(122, 20)
        Me.DateTimePickerDateFrom.TabIndex = 837
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(114, 531)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(91, 38)
        Me.ButtonPrintPreview.TabIndex = 918
        Me.ButtonPrintPreview.Text = "&Print Preview"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'LabelSalesContractNumber
        '
        Me.LabelSalesContractNumber.AutoSize = True
        Me.LabelSalesContractNumber.Location = New System.Drawing.Point(13, 99)
        Me.LabelSalesContractNumber.Name = "LabelSalesContractNumber"
        Me.LabelSalesContractNumber.Size = New System.Drawing.Size(96, 13)
        Me.LabelSalesContractNumber.TabIndex = 921
        Me.LabelSalesContractNumber.Text = "Sales Contract No."
        '
        'CheckBoxPadPrint
        '
        Me.CheckBoxPadPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPadPrint.AutoSize = True
        Me.CheckBoxPadPrint.Location = New System.Drawing.Point(17, 542)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Size = New System.Drawing.Size(69, 17)
        Me.CheckBoxPadPrint.TabIndex = 947
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.CheckBoxPadPrint.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 838
        Me.Label1.Text = "Date From"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 314)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 954
        Me.Label15.Text = "Designation"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label34.Location = New System.Drawing.Point(13, 151)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(83, 13)
        Me.Label34.TabIndex = 989
        Me.Label34.Text = "Contract Person"
        '
        'TextBoxContractPreparedByDesignation
        '
        Me.TextBoxContractPreparedByDesignation.Enabled = False
        Me.TextBoxContractPreparedByDesignation.Location = New System.Drawing.Point(13, 330)
        Me.TextBoxContractPreparedByDesignation.Name = "TextBoxContractPreparedByDesignation"
        Me.TextBoxContractPreparedByDesignation.Size = New System.Drawing.Size(188, 20)
        Me.TextBoxContractPreparedByDesignation.TabIndex = 953
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(77, 71)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(122, 20)
        Me.DateTimePickerDateTo.TabIndex = 839
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 355)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 13)
        Me.Label16.TabIndex = 956
        Me.Label16.Text = "Department"
        '
        'TextBoxContractNo
        '
        Me.TextBoxContractNo.Enabled = False
        Me.TextBoxContractNo.Location = New System.Drawing.Point(13, 115)
        Me.TextBoxContractNo.Name = "TextBoxContractNo"
        Me.TextBoxContractNo.Size = New System.Drawing.Size(132, 20)
        Me.TextBoxContractNo.TabIndex = 906
        '
        'TextBoxContractPreparedByDepartment
        '
        Me.TextBoxContractPreparedByDepartment.Enabled = False
        Me.TextBoxContractPreparedByDepartment.Location = New System.Drawing.Point(13, 371)
        Me.TextBoxContractPreparedByDepartment.Name = "TextBoxContractPreparedByDepartment"
        Me.TextBoxContractPreparedByDepartment.Size = New System.Drawing.Size(188, 20)
        Me.TextBoxContractPreparedByDepartment.TabIndex = 955
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 265)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 958
        Me.Label17.Text = "Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 840
        Me.Label2.Text = "Date To"
        '
        'TextBoxContractPreparedByName
        '
        Me.TextBoxContractPreparedByName.Enabled = False
        Me.TextBoxContractPreparedByName.Location = New System.Drawing.Point(13, 281)
        Me.TextBoxContractPreparedByName.Name = "TextBoxContractPreparedByName"
        Me.TextBoxContractPreparedByName.Size = New System.Drawing.Size(188, 20)
        Me.TextBoxContractPreparedByName.TabIndex = 957
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'CalendarColumn2
        '
        Me.CalendarColumn2.HeaderText = "Factory Proposed Delivery Date"
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "ProductPrice1"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "ProductPrice2"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "ProductQuantity4"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "ProductQuantity3"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "ProductQuantity2"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "ProductQuantity1"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "ProductPrice6"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "ProductPrice5"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "ProductPrice4"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "ProductPrice3"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "ProductQuantity5"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "ProductQuantity6"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DateTimePickerContractDate
        '
        Me.DateTimePickerContractDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerContractDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerContractDate.Location = New System.Drawing.Point(81, 61)
        Me.DateTimePickerContractDate.Name = "DateTimePickerContractDate"
        Me.DateTimePickerContractDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerContractDate.TabIndex = 993
        '
        'LabelContractDate
        '
        Me.LabelContractDate.AutoSize = True
        Me.LabelContractDate.Location = New System.Drawing.Point(3, 65)
        Me.LabelContractDate.Name = "LabelContractDate"
        Me.LabelContractDate.Size = New System.Drawing.Size(73, 13)
        Me.LabelContractDate.TabIndex = 996
        Me.LabelContractDate.Text = "Contract Date"
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.StyleNo, Me.Qty, Me.dgvProductName, Me.InventoryDetails, Me.StockQuantity, Me.Unit, Me.AMOUNT, Me.Total, Me.Remarks, Me.POOrderNo, Me.BuyerProposedDeliveryDate, Me.FactoryProposedDeliveryDate, Me.StyleGroup, Me.StyleSubGroup})
        Me.DataGridView1.Location = New System.Drawing.Point(182, 61)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(927, 70)
        Me.DataGridView1.TabIndex = 995
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "ProductQuantity6"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(943, 575)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(165, 38)
        Me.ButtonSave.TabIndex = 994
        Me.ButtonSave.Text = "&Save New Sales Contract"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(124, 508)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 13)
        Me.Label32.TabIndex = 1047
        Me.Label32.Text = "AC No.:"
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Buyer Proposed Delivery Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'TextBoxQuantityReference
        '
        Me.TextBoxQuantityReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxQuantityReference.Location = New System.Drawing.Point(402, 331)
        Me.TextBoxQuantityReference.Name = "TextBoxQuantityReference"
        Me.TextBoxQuantityReference.Size = New System.Drawing.Size(174, 20)
        Me.TextBoxQuantityReference.TabIndex = 1038
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'ComboBoxBankACNo
        '
        Me.ComboBoxBankACNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBankACNo.Enabled = False
        Me.ComboBoxBankACNo.FormattingEnabled = True
        Me.ComboBoxBankACNo.Location = New System.Drawing.Point(174, 504)
        Me.ComboBoxBankACNo.Name = "ComboBoxBankACNo"
        Me.ComboBoxBankACNo.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxBankACNo.TabIndex = 1052
        '
        'ComboBoxBankName
        '
        Me.ComboBoxBankName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBankName.Enabled = False
        Me.ComboBoxBankName.FormattingEnabled = True
        Me.ComboBoxBankName.Location = New System.Drawing.Point(174, 481)
        Me.ComboBoxBankName.Name = "ComboBoxBankName"
        Me.ComboBoxBankName.Size = New System.Drawing.Size(384, 21)
        Me.ComboBoxBankName.TabIndex = 1051
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.GroupBox2.Controls.Add(Me.LabelQuotationStatus)
        Me.GroupBox2.Controls.Add(Me.ComboBoxContractStatus)
        Me.GroupBox2.Controls.Add(Me.TextBoxContractApprovedBy)
        Me.GroupBox2.Controls.Add(Me.LabelApprovedBy)
        Me.GroupBox2.Location = New System.Drawing.Point(881, 451)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(226, 117)
        Me.GroupBox2.TabIndex = 1050
        Me.GroupBox2.TabStop = False
        '
        'LabelQuotationStatus
        '
        Me.LabelQuotationStatus.AutoSize = True
        Me.LabelQuotationStatus.Location = New System.Drawing.Point(12, 11)
        Me.LabelQuotationStatus.Name = "LabelQuotationStatus"
        Me.LabelQuotationStatus.Size = New System.Drawing.Size(109, 13)
        Me.LabelQuotationStatus.TabIndex = 920
        Me.LabelQuotationStatus.Text = "Sales Contract Status"
        '
        'ComboBoxContractStatus
        '
        Me.ComboBoxContractStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxContractStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxContractStatus.BackColor = System.Drawing.SystemColors.Info
        Me.ComboBoxContractStatus.FormattingEnabled = True
        Me.ComboBoxContractStatus.Items.AddRange(New Object() {"Approved", "Canceld", "Not Approved", "Pending"})
        Me.ComboBoxContractStatus.Location = New System.Drawing.Point(12, 30)
        Me.ComboBoxContractStatus.Name = "ComboBoxContractStatus"
        Me.ComboBoxContractStatus.Size = New System.Drawing.Size(204, 21)
        Me.ComboBoxContractStatus.Sorted = True
        Me.ComboBoxContractStatus.TabIndex = 919
        '
        'TextBoxContractApprovedBy
        '
        Me.TextBoxContractApprovedBy.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxContractApprovedBy.Location = New System.Drawing.Point(12, 75)
        Me.TextBoxContractApprovedBy.Name = "TextBoxContractApprovedBy"
        Me.TextBoxContractApprovedBy.Size = New System.Drawing.Size(204, 20)
        Me.TextBoxContractApprovedBy.TabIndex = 908
        '
        'LabelApprovedBy
        '
        Me.LabelApprovedBy.AutoSize = True
        Me.LabelApprovedBy.Location = New System.Drawing.Point(12, 56)
        Me.LabelApprovedBy.Name = "LabelApprovedBy"
        Me.LabelApprovedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelApprovedBy.TabIndex = 907
        Me.LabelApprovedBy.Text = "Approved By"
        '
        'TextBoxBankSwiftCode
        '
        Me.TextBoxBankSwiftCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBankSwiftCode.Location = New System.Drawing.Point(428, 504)
        Me.TextBoxBankSwiftCode.Name = "TextBoxBankSwiftCode"
        Me.TextBoxBankSwiftCode.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxBankSwiftCode.TabIndex = 1048
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(366, 508)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 13)
        Me.Label33.TabIndex = 1049
        Me.Label33.Text = "Swift Code:"
        '
        'TextBoxBankAddress
        '
        Me.TextBoxBankAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBankAddress.Location = New System.Drawing.Point(174, 550)
        Me.TextBoxBankAddress.Name = "TextBoxBankAddress"
        Me.TextBoxBankAddress.Size = New System.Drawing.Size(384, 20)
        Me.TextBoxBankAddress.TabIndex = 1045
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(120, 550)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 13)
        Me.Label31.TabIndex = 1046
        Me.Label31.Text = "Address:"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'TextBoxBankBranch
        '
        Me.TextBoxBankBranch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBankBranch.Location = New System.Drawing.Point(174, 528)
        Me.TextBoxBankBranch.Name = "TextBoxBankBranch"
        Me.TextBoxBankBranch.Size = New System.Drawing.Size(384, 20)
        Me.TextBoxBankBranch.TabIndex = 1043
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(124, 528)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 13)
        Me.Label30.TabIndex = 1044
        Me.Label30.Text = "Branch:"
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(102, 485)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 1042
        Me.Label29.Text = "Bank Name:"
        '
        'TextBoxTolerance
        '
        Me.TextBoxTolerance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTolerance.Location = New System.Drawing.Point(902, 331)
        Me.TextBoxTolerance.Name = "TextBoxTolerance"
        Me.TextBoxTolerance.Size = New System.Drawing.Size(179, 20)
        Me.TextBoxTolerance.TabIndex = 1040
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(902, 309)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(55, 13)
        Me.Label28.TabIndex = 1041
        Me.Label28.Text = "Tolerance"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 115)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 13)
        Me.Label26.TabIndex = 1037
        Me.Label26.Text = "Expiry Date"
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DateTimePickerExpiryDate
        '
        Me.DateTimePickerExpiryDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerExpiryDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerExpiryDate.Location = New System.Drawing.Point(81, 111)
        Me.DateTimePickerExpiryDate.Name = "DateTimePickerExpiryDate"
        Me.DateTimePickerExpiryDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerExpiryDate.TabIndex = 1036
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "ProductQuantity5"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(585, 311)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 13)
        Me.Label20.TabIndex = 1028
        Me.Label20.Text = "Shipment Note"
        '
        'TextBoxShipmentNote
        '
        Me.TextBoxShipmentNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxShipmentNote.Location = New System.Drawing.Point(669, 307)
        Me.TextBoxShipmentNote.Name = "TextBoxShipmentNote"
        Me.TextBoxShipmentNote.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxShipmentNote.TabIndex = 1027
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(108, 310)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(108, 13)
        Me.Label19.TabIndex = 1026
        Me.Label19.Text = "Description Of Goods"
        '
        'TextBoxDescriptionOfGoods
        '
        Me.TextBoxDescriptionOfGoods.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDescriptionOfGoods.Location = New System.Drawing.Point(229, 306)
        Me.TextBoxDescriptionOfGoods.Name = "TextBoxDescriptionOfGoods"
        Me.TextBoxDescriptionOfGoods.Size = New System.Drawing.Size(347, 20)
        Me.TextBoxDescriptionOfGoods.TabIndex = 1025
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(176, 210)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 1024
        Me.Label18.Text = "Name"
        '
        'ComboBoxQuantityUnit
        '
        Me.ComboBoxQuantityUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxQuantityUnit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxQuantityUnit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxQuantityUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxQuantityUnit.FormattingEnabled = True
        Me.ComboBoxQuantityUnit.Location = New System.Drawing.Point(331, 331)
        Me.ComboBoxQuantityUnit.Name = "ComboBoxQuantityUnit"
        Me.ComboBoxQuantityUnit.Size = New System.Drawing.Size(65, 21)
        Me.ComboBoxQuantityUnit.Sorted = True
        Me.ComboBoxQuantityUnit.TabIndex = 1035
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
        'ButtonSalesOrder
        '
        Me.ButtonSalesOrder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSalesOrder.ForeColor = System.Drawing.Color.Navy
        Me.ButtonSalesOrder.Location = New System.Drawing.Point(188, 19)
        Me.ButtonSalesOrder.Name = "ButtonSalesOrder"
        Me.ButtonSalesOrder.Size = New System.Drawing.Size(70, 22)
        Me.ButtonSalesOrder.TabIndex = 989
        Me.ButtonSalesOrder.Text = "Sales Order"
        Me.ButtonSalesOrder.UseVisualStyleBackColor = True
        '
        'TextBoxSalesOrderNumber
        '
        Me.TextBoxSalesOrderNumber.Location = New System.Drawing.Point(262, 20)
        Me.TextBoxSalesOrderNumber.Name = "TextBoxSalesOrderNumber"
        Me.TextBoxSalesOrderNumber.Size = New System.Drawing.Size(165, 20)
        Me.TextBoxSalesOrderNumber.TabIndex = 988
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.GroupBox1.Controls.Add(Me.DTPFrom)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.DTPTo)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.ButtonSalesOrder)
        Me.GroupBox1.Controls.Add(Me.TextBoxSalesOrderNumber)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1326, 52)
        Me.GroupBox1.TabIndex = 1032
        Me.GroupBox1.TabStop = False
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(176, 275)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 1033
        Me.Label25.Text = "Phone"
        '
        'TextBoxBuyerPhone
        '
        Me.TextBoxBuyerPhone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBuyerPhone.Location = New System.Drawing.Point(229, 271)
        Me.TextBoxBuyerPhone.Name = "TextBoxBuyerPhone"
        Me.TextBoxBuyerPhone.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxBuyerPhone.TabIndex = 1034
        '
        'TextBoxInsuranceNote
        '
        Me.TextBoxInsuranceNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInsuranceNote.Location = New System.Drawing.Point(574, 513)
        Me.TextBoxInsuranceNote.Multiline = True
        Me.TextBoxInsuranceNote.Name = "TextBoxInsuranceNote"
        Me.TextBoxInsuranceNote.Size = New System.Drawing.Size(265, 54)
        Me.TextBoxInsuranceNote.TabIndex = 1004
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(574, 494)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 1005
        Me.Label6.Text = "Insurance Note"
        '
        'DateTimePickerShipmentDate
        '
        Me.DateTimePickerShipmentDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerShipmentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerShipmentDate.Location = New System.Drawing.Point(81, 86)
        Me.DateTimePickerShipmentDate.Name = "DateTimePickerShipmentDate"
        Me.DateTimePickerShipmentDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerShipmentDate.TabIndex = 1002
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 1003
        Me.Label5.Text = "Shipment Date"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(176, 229)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 1001
        Me.Label4.Text = "Address"
        '
        'TextBoxBuyerName
        '
        Me.TextBoxBuyerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBuyerName.Location = New System.Drawing.Point(229, 206)
        Me.TextBoxBuyerName.Name = "TextBoxBuyerName"
        Me.TextBoxBuyerName.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxBuyerName.TabIndex = 1000
        '
        'TextBoxBuyerAddress
        '
        Me.TextBoxBuyerAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBuyerAddress.Location = New System.Drawing.Point(229, 229)
        Me.TextBoxBuyerAddress.Multiline = True
        Me.TextBoxBuyerAddress.Name = "TextBoxBuyerAddress"
        Me.TextBoxBuyerAddress.Size = New System.Drawing.Size(227, 40)
        Me.TextBoxBuyerAddress.TabIndex = 998
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(176, 187)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "Buyer"
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdate.Location = New System.Drawing.Point(785, 575)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(157, 38)
        Me.ButtonUpdate.TabIndex = 997
        Me.ButtonUpdate.Text = "&Update Old Sales Contract"
        Me.ButtonUpdate.UseVisualStyleBackColor = True
        '
        'TextBoxQuantity
        '
        Me.TextBoxQuantity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxQuantity.Location = New System.Drawing.Point(229, 331)
        Me.TextBoxQuantity.Name = "TextBoxQuantity"
        Me.TextBoxQuantity.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxQuantity.TabIndex = 1021
        Me.TextBoxQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBoxCustomer
        '
        Me.ComboBoxCustomer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxCustomer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCustomer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCustomer.FormattingEnabled = True
        Me.ComboBoxCustomer.Location = New System.Drawing.Point(229, 183)
        Me.ComboBoxCustomer.Name = "ComboBoxCustomer"
        Me.ComboBoxCustomer.Size = New System.Drawing.Size(227, 21)
        Me.ComboBoxCustomer.Sorted = True
        Me.ComboBoxCustomer.TabIndex = 1020
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(170, 334)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 1022
        Me.Label14.Text = "Quantity"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(185, 361)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 1014
        Me.Label11.Text = "Price"
        '
        'TextBoxPrice
        '
        Me.TextBoxPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPrice.Location = New System.Drawing.Point(229, 357)
        Me.TextBoxPrice.Name = "TextBoxPrice"
        Me.TextBoxPrice.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxPrice.TabIndex = 1015
        Me.TextBoxPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBoxBankAccountName
        '
        Me.ComboBoxBankAccountName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBankAccountName.FormattingEnabled = True
        Me.ComboBoxBankAccountName.Location = New System.Drawing.Point(174, 456)
        Me.ComboBoxBankAccountName.Name = "ComboBoxBankAccountName"
        Me.ComboBoxBankAccountName.Size = New System.Drawing.Size(384, 21)
        Me.ComboBoxBankAccountName.TabIndex = 1055
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(59, 460)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(109, 13)
        Me.Label37.TabIndex = 1054
        Me.Label37.Text = "Bank Account Name:"
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(485, 211)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(35, 13)
        Me.Label38.TabIndex = 1061
        Me.Label38.Text = "Name"
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(485, 276)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(38, 13)
        Me.Label39.TabIndex = 1062
        Me.Label39.Text = "Phone"
        '
        'TextBoxSellerPhone
        '
        Me.TextBoxSellerPhone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSellerPhone.Location = New System.Drawing.Point(537, 272)
        Me.TextBoxSellerPhone.Name = "TextBoxSellerPhone"
        Me.TextBoxSellerPhone.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxSellerPhone.TabIndex = 1063
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(485, 231)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(45, 13)
        Me.Label40.TabIndex = 1059
        Me.Label40.Text = "Address"
        '
        'TextBoxSellerName
        '
        Me.TextBoxSellerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSellerName.Location = New System.Drawing.Point(537, 207)
        Me.TextBoxSellerName.Name = "TextBoxSellerName"
        Me.TextBoxSellerName.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxSellerName.TabIndex = 1058
        '
        'TextBoxSellerAddress
        '
        Me.TextBoxSellerAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSellerAddress.Location = New System.Drawing.Point(537, 230)
        Me.TextBoxSellerAddress.Multiline = True
        Me.TextBoxSellerAddress.Name = "TextBoxSellerAddress"
        Me.TextBoxSellerAddress.Size = New System.Drawing.Size(227, 40)
        Me.TextBoxSellerAddress.TabIndex = 1056
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(485, 188)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(33, 13)
        Me.Label41.TabIndex = 1057
        Me.Label41.Text = "Seller"
        '
        'ComboBoxSeller
        '
        Me.ComboBoxSeller.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSeller.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSeller.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSeller.FormattingEnabled = True
        Me.ComboBoxSeller.Location = New System.Drawing.Point(537, 184)
        Me.ComboBoxSeller.Name = "ComboBoxSeller"
        Me.ComboBoxSeller.Size = New System.Drawing.Size(227, 21)
        Me.ComboBoxSeller.Sorted = True
        Me.ComboBoxSeller.TabIndex = 1060
        '
        'ComboBoxPriceUnit
        '
        Me.ComboBoxPriceUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxPriceUnit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPriceUnit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPriceUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPriceUnit.FormattingEnabled = True
        Me.ComboBoxPriceUnit.Location = New System.Drawing.Point(331, 357)
        Me.ComboBoxPriceUnit.Name = "ComboBoxPriceUnit"
        Me.ComboBoxPriceUnit.Size = New System.Drawing.Size(65, 21)
        Me.ComboBoxPriceUnit.Sorted = True
        Me.ComboBoxPriceUnit.TabIndex = 1064
        '
        'ComboBoxCurrency
        '
        Me.ComboBoxCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCurrency.FormattingEnabled = True
        Me.ComboBoxCurrency.Location = New System.Drawing.Point(402, 357)
        Me.ComboBoxCurrency.Name = "ComboBoxCurrency"
        Me.ComboBoxCurrency.Size = New System.Drawing.Size(99, 21)
        Me.ComboBoxCurrency.Sorted = True
        Me.ComboBoxCurrency.TabIndex = 1065
        '
        'ComboBoxPortOfLoading
        '
        Me.ComboBoxPortOfLoading.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxPortOfLoading.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPortOfLoading.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPortOfLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPortOfLoading.FormattingEnabled = True
        Me.ComboBoxPortOfLoading.Location = New System.Drawing.Point(229, 394)
        Me.ComboBoxPortOfLoading.Name = "ComboBoxPortOfLoading"
        Me.ComboBoxPortOfLoading.Size = New System.Drawing.Size(272, 21)
        Me.ComboBoxPortOfLoading.Sorted = True
        Me.ComboBoxPortOfLoading.TabIndex = 1066
        '
        'ComboBoxPortOfDischarge
        '
        Me.ComboBoxPortOfDischarge.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxPortOfDischarge.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPortOfDischarge.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPortOfDischarge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPortOfDischarge.FormattingEnabled = True
        Me.ComboBoxPortOfDischarge.Location = New System.Drawing.Point(229, 418)
        Me.ComboBoxPortOfDischarge.Name = "ComboBoxPortOfDischarge"
        Me.ComboBoxPortOfDischarge.Size = New System.Drawing.Size(272, 21)
        Me.ComboBoxPortOfDischarge.Sorted = True
        Me.ComboBoxPortOfDischarge.TabIndex = 1067
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(137, 397)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(79, 13)
        Me.Label42.TabIndex = 1068
        Me.Label42.Text = "Port of Loading"
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(127, 421)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(89, 13)
        Me.Label43.TabIndex = 1069
        Me.Label43.Text = "Port of Discharge"
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(585, 335)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(74, 13)
        Me.Label44.TabIndex = 1071
        Me.Label44.Text = "Payment Note"
        '
        'TextBoxPaymentNote
        '
        Me.TextBoxPaymentNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPaymentNote.Location = New System.Drawing.Point(669, 331)
        Me.TextBoxPaymentNote.Name = "TextBoxPaymentNote"
        Me.TextBoxPaymentNote.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxPaymentNote.TabIndex = 1070
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(784, 211)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 1077
        Me.Label8.Text = "Name"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(784, 276)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 1078
        Me.Label9.Text = "Phone"
        '
        'TextBoxNotifyPartyPhone
        '
        Me.TextBoxNotifyPartyPhone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNotifyPartyPhone.Location = New System.Drawing.Point(854, 272)
        Me.TextBoxNotifyPartyPhone.Name = "TextBoxNotifyPartyPhone"
        Me.TextBoxNotifyPartyPhone.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxNotifyPartyPhone.TabIndex = 1079
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(784, 231)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 1075
        Me.Label10.Text = "Address"
        '
        'TextBoxNotifyParty
        '
        Me.TextBoxNotifyParty.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNotifyParty.Location = New System.Drawing.Point(854, 207)
        Me.TextBoxNotifyParty.Name = "TextBoxNotifyParty"
        Me.TextBoxNotifyParty.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxNotifyParty.TabIndex = 1074
        '
        'TextBoxNotifyPartyAddress
        '
        Me.TextBoxNotifyPartyAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNotifyPartyAddress.Location = New System.Drawing.Point(854, 230)
        Me.TextBoxNotifyPartyAddress.Multiline = True
        Me.TextBoxNotifyPartyAddress.Name = "TextBoxNotifyPartyAddress"
        Me.TextBoxNotifyPartyAddress.Size = New System.Drawing.Size(227, 40)
        Me.TextBoxNotifyPartyAddress.TabIndex = 1072
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(784, 188)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 1073
        Me.Label12.Text = "Notify Party"
        '
        'ComboBoxNotifyParty
        '
        Me.ComboBoxNotifyParty.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxNotifyParty.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxNotifyParty.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxNotifyParty.FormattingEnabled = True
        Me.ComboBoxNotifyParty.Location = New System.Drawing.Point(854, 184)
        Me.ComboBoxNotifyParty.Name = "ComboBoxNotifyParty"
        Me.ComboBoxNotifyParty.Size = New System.Drawing.Size(227, 21)
        Me.ComboBoxNotifyParty.Sorted = True
        Me.ComboBoxNotifyParty.TabIndex = 1076
        '
        'scm_SalesContract
        '
        Me.AccessibleDescription = "l"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1326, 618)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxNotifyPartyPhone)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxNotifyParty)
        Me.Controls.Add(Me.TextBoxNotifyPartyAddress)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ComboBoxNotifyParty)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.TextBoxPaymentNote)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.LabelNote)
        Me.Controls.Add(Me.ComboBoxPortOfDischarge)
        Me.Controls.Add(Me.ComboBoxPortOfLoading)
        Me.Controls.Add(Me.TextBoxContractMessage)
        Me.Controls.Add(Me.ComboBoxCurrency)
        Me.Controls.Add(Me.ComboBoxPriceUnit)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TextBoxSellerPhone)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.TextBoxSellerName)
        Me.Controls.Add(Me.TextBoxSellerAddress)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.ComboBoxSeller)
        Me.Controls.Add(Me.ComboBoxBankAccountName)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.DateTimePickerContractDate)
        Me.Controls.Add(Me.LabelContractDate)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBoxQuantityReference)
        Me.Controls.Add(Me.ComboBoxBankACNo)
        Me.Controls.Add(Me.ComboBoxBankName)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBoxBankSwiftCode)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TextBoxBankAddress)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBoxBankBranch)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TextBoxTolerance)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.DateTimePickerExpiryDate)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBoxShipmentNote)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBoxDescriptionOfGoods)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ComboBoxQuantityUnit)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBoxBuyerPhone)
        Me.Controls.Add(Me.TextBoxInsuranceNote)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DateTimePickerShipmentDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxBuyerName)
        Me.Controls.Add(Me.TextBoxBuyerAddress)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.TextBoxQuantity)
        Me.Controls.Add(Me.ComboBoxCustomer)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxPrice)
        Me.Name = "scm_SalesContract"
        Me.Text = "scm_SalesContract"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
