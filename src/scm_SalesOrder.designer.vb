Partial Class scm_SalesOrder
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
        Me.TextBoxSalesOrderToEmail = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ButtonQuotation = New System.Windows.Forms.Button()
        Me.TextBoxQuotationNumber = New System.Windows.Forms.TextBox()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelOrderNumber = New System.Windows.Forms.Label()
        Me.TextBoxSalesOrderNumber = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxTaxParcent = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxSalesOrderToContactNo = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxSalesOrderToContactPerson = New System.Windows.Forms.TextBox()
        Me.TextBoxSalesOrderPreparedByName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxSalesOrderPreparedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxSalesOrderPreparedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelApprovedBy = New System.Windows.Forms.Label()
        Me.TextBoxSalesOrderApprovedBy = New System.Windows.Forms.TextBox()
        Me.ComboBoxStyleNo = New System.Windows.Forms.ComboBox()
        Me.TextBoxVATParcent = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxTotalQuantity = New System.Windows.Forms.TextBox()
        Me.ComboBoxCustomer = New System.Windows.Forms.ComboBox()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxNetPayable = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxDiscount = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxTotal = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxOtherCost = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxTax = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxVat = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxSalesOrderTermsAndCondition = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimePickerSalesOrderShipmentDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxSalesOrderTo = New System.Windows.Forms.TextBox()
        Me.TextBoxSalesOrderToAddress = New System.Windows.Forms.TextBox()
        Me.LabelQuotationStatus = New System.Windows.Forms.Label()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ComboBoxSalesOrderStatus = New System.Windows.Forms.ComboBox()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.TextBoxSalesOrderNote = New System.Windows.Forms.TextBox()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DateTimePickerSalesOrderDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelOrderDate = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TextBoxSalesOrderPreparedBy = New System.Windows.Forms.TextBox()
        Me.LabelPreparedBy = New System.Windows.Forms.Label()
        Me.DateTimePickerPODate = New System.Windows.Forms.DateTimePicker()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxRefPO = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxTradeTerms = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxBankBranch = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxBankAddress = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxBankSwiftCode = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxSalesPerson = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBoxBankName = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBankACNo = New System.Windows.Forms.ComboBox()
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
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.CalendarColumn2 = New AlnoLia.CalendarColumn()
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
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxCheckedBy = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POOrderNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BuyerProposedDeliveryDate = New AlnoLia.CalendarColumn()
        Me.FactoryProposedDeliveryDate = New AlnoLia.CalendarColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StyleSubGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxSalesOrderToEmail
        '
        Me.TextBoxSalesOrderToEmail.Location = New System.Drawing.Point(815, 104)
        Me.TextBoxSalesOrderToEmail.Name = "TextBoxSalesOrderToEmail"
        Me.TextBoxSalesOrderToEmail.Size = New System.Drawing.Size(204, 20)
        Me.TextBoxSalesOrderToEmail.TabIndex = 969
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(780, 108)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 13)
        Me.Label25.TabIndex = 968
        Me.Label25.Text = "Email"
        '
        'ComboBoxBranch
        '
        Me.ComboBoxBranch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBranch.Enabled = False
        Me.ComboBoxBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxBranch.FormattingEnabled = True
        Me.ComboBoxBranch.Location = New System.Drawing.Point(556, 12)
        Me.ComboBoxBranch.Name = "ComboBoxBranch"
        Me.ComboBoxBranch.Size = New System.Drawing.Size(165, 21)
        Me.ComboBoxBranch.Sorted = True
        Me.ComboBoxBranch.TabIndex = 888
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(511, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 13)
        Me.Label22.TabIndex = 890
        Me.Label22.Text = "Branch"
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxLocation.Enabled = False
        Me.ComboBoxLocation.FormattingEnabled = True
        Me.ComboBoxLocation.Location = New System.Drawing.Point(774, 12)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(517, 21)
        Me.ComboBoxLocation.TabIndex = 889
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label21.Location = New System.Drawing.Point(722, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 891
        Me.Label21.Text = "Location"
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
        Me.GroupBox1.Controls.Add(Me.ButtonQuotation)
        Me.GroupBox1.Controls.Add(Me.TextBoxQuotationNumber)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.ComboBoxLocation)
        Me.GroupBox1.Controls.Add(Me.ComboBoxBranch)
        Me.GroupBox1.Location = New System.Drawing.Point(1, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1299, 52)
        Me.GroupBox1.TabIndex = 967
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
        'ButtonQuotation
        '
        Me.ButtonQuotation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonQuotation.ForeColor = System.Drawing.Color.Navy
        Me.ButtonQuotation.Location = New System.Drawing.Point(181, 11)
        Me.ButtonQuotation.Name = "ButtonQuotation"
        Me.ButtonQuotation.Size = New System.Drawing.Size(70, 22)
        Me.ButtonQuotation.TabIndex = 989
        Me.ButtonQuotation.Text = "Quotation"
        Me.ButtonQuotation.UseVisualStyleBackColor = True
        '
        'TextBoxQuotationNumber
        '
        Me.TextBoxQuotationNumber.Location = New System.Drawing.Point(255, 12)
        Me.TextBoxQuotationNumber.Name = "TextBoxQuotationNumber"
        Me.TextBoxQuotationNumber.Size = New System.Drawing.Size(95, 20)
        Me.TextBoxQuotationNumber.TabIndex = 988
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 838
        Me.Label1.Text = "Date From"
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 840
        Me.Label2.Text = "Date To"
        '
        'LabelOrderNumber
        '
        Me.LabelOrderNumber.AutoSize = True
        Me.LabelOrderNumber.Location = New System.Drawing.Point(13, 99)
        Me.LabelOrderNumber.Name = "LabelOrderNumber"
        Me.LabelOrderNumber.Size = New System.Drawing.Size(82, 13)
        Me.LabelOrderNumber.TabIndex = 921
        Me.LabelOrderNumber.Text = "Sales Order No."
        '
        'TextBoxSalesOrderNumber
        '
        Me.TextBoxSalesOrderNumber.Enabled = False
        Me.TextBoxSalesOrderNumber.Location = New System.Drawing.Point(13, 115)
        Me.TextBoxSalesOrderNumber.Name = "TextBoxSalesOrderNumber"
        Me.TextBoxSalesOrderNumber.Size = New System.Drawing.Size(132, 20)
        Me.TextBoxSalesOrderNumber.TabIndex = 906
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(966, 445)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(15, 13)
        Me.Label24.TabIndex = 966
        Me.Label24.Text = "%"
        '
        'TextBoxTaxParcent
        '
        Me.TextBoxTaxParcent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTaxParcent.Location = New System.Drawing.Point(910, 441)
        Me.TextBoxTaxParcent.Name = "TextBoxTaxParcent"
        Me.TextBoxTaxParcent.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxTaxParcent.TabIndex = 965
        Me.TextBoxTaxParcent.Text = "0"
        Me.TextBoxTaxParcent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(966, 424)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 13)
        Me.Label23.TabIndex = 964
        Me.Label23.Text = "%"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(483, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 963
        Me.Label20.Text = "Contact"
        '
        'TextBoxSalesOrderToContactNo
        '
        Me.TextBoxSalesOrderToContactNo.Location = New System.Drawing.Point(532, 104)
        Me.TextBoxSalesOrderToContactNo.Name = "TextBoxSalesOrderToContactNo"
        Me.TextBoxSalesOrderToContactNo.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxSalesOrderToContactNo.TabIndex = 962
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(447, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 13)
        Me.Label19.TabIndex = 961
        Me.Label19.Text = "Contact Person"
        '
        'TextBoxSalesOrderToContactPerson
        '
        Me.TextBoxSalesOrderToContactPerson.Location = New System.Drawing.Point(532, 82)
        Me.TextBoxSalesOrderToContactPerson.Name = "TextBoxSalesOrderToContactPerson"
        Me.TextBoxSalesOrderToContactPerson.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxSalesOrderToContactPerson.TabIndex = 960
        '
        'TextBoxSalesOrderPreparedByName
        '
        Me.TextBoxSalesOrderPreparedByName.Enabled = False
        Me.TextBoxSalesOrderPreparedByName.Location = New System.Drawing.Point(13, 281)
        Me.TextBoxSalesOrderPreparedByName.Name = "TextBoxSalesOrderPreparedByName"
        Me.TextBoxSalesOrderPreparedByName.Size = New System.Drawing.Size(188, 20)
        Me.TextBoxSalesOrderPreparedByName.TabIndex = 957
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(492, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 959
        Me.Label18.Text = "Name"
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
        'TextBoxSalesOrderPreparedByDepartment
        '
        Me.TextBoxSalesOrderPreparedByDepartment.Enabled = False
        Me.TextBoxSalesOrderPreparedByDepartment.Location = New System.Drawing.Point(13, 371)
        Me.TextBoxSalesOrderPreparedByDepartment.Name = "TextBoxSalesOrderPreparedByDepartment"
        Me.TextBoxSalesOrderPreparedByDepartment.Size = New System.Drawing.Size(188, 20)
        Me.TextBoxSalesOrderPreparedByDepartment.TabIndex = 955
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
        'TextBoxSalesOrderPreparedByDesignation
        '
        Me.TextBoxSalesOrderPreparedByDesignation.Enabled = False
        Me.TextBoxSalesOrderPreparedByDesignation.Location = New System.Drawing.Point(13, 330)
        Me.TextBoxSalesOrderPreparedByDesignation.Name = "TextBoxSalesOrderPreparedByDesignation"
        Me.TextBoxSalesOrderPreparedByDesignation.Size = New System.Drawing.Size(188, 20)
        Me.TextBoxSalesOrderPreparedByDesignation.TabIndex = 953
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
        'LabelApprovedBy
        '
        Me.LabelApprovedBy.AutoSize = True
        Me.LabelApprovedBy.Location = New System.Drawing.Point(12, 61)
        Me.LabelApprovedBy.Name = "LabelApprovedBy"
        Me.LabelApprovedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelApprovedBy.TabIndex = 907
        Me.LabelApprovedBy.Text = "Approved By"
        '
        'TextBoxSalesOrderApprovedBy
        '
        Me.TextBoxSalesOrderApprovedBy.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxSalesOrderApprovedBy.Location = New System.Drawing.Point(12, 80)
        Me.TextBoxSalesOrderApprovedBy.Multiline = True
        Me.TextBoxSalesOrderApprovedBy.Name = "TextBoxSalesOrderApprovedBy"
        Me.TextBoxSalesOrderApprovedBy.Size = New System.Drawing.Size(204, 52)
        Me.TextBoxSalesOrderApprovedBy.TabIndex = 908
        '
        'ComboBoxStyleNo
        '
        Me.ComboBoxStyleNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxStyleNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxStyleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxStyleNo.FormattingEnabled = True
        Me.ComboBoxStyleNo.Location = New System.Drawing.Point(337, 160)
        Me.ComboBoxStyleNo.Name = "ComboBoxStyleNo"
        Me.ComboBoxStyleNo.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxStyleNo.Sorted = True
        Me.ComboBoxStyleNo.TabIndex = 970
        Me.ComboBoxStyleNo.Visible = False
        '
        'TextBoxVATParcent
        '
        Me.TextBoxVATParcent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVATParcent.Location = New System.Drawing.Point(910, 420)
        Me.TextBoxVATParcent.Name = "TextBoxVATParcent"
        Me.TextBoxVATParcent.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxVATParcent.TabIndex = 951
        Me.TextBoxVATParcent.Text = "0"
        Me.TextBoxVATParcent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(470, 417)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 950
        Me.Label14.Text = "Total Quantity"
        '
        'TextBoxTotalQuantity
        '
        Me.TextBoxTotalQuantity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalQuantity.Location = New System.Drawing.Point(470, 437)
        Me.TextBoxTotalQuantity.Name = "TextBoxTotalQuantity"
        Me.TextBoxTotalQuantity.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxTotalQuantity.TabIndex = 949
        '
        'ComboBoxCustomer
        '
        Me.ComboBoxCustomer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCustomer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCustomer.FormattingEnabled = True
        Me.ComboBoxCustomer.Location = New System.Drawing.Point(255, 60)
        Me.ComboBoxCustomer.Name = "ComboBoxCustomer"
        Me.ComboBoxCustomer.Size = New System.Drawing.Size(214, 21)
        Me.ComboBoxCustomer.Sorted = True
        Me.ComboBoxCustomer.TabIndex = 948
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
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(883, 529)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 945
        Me.Label13.Text = "Net Payable"
        '
        'TextBoxNetPayable
        '
        Me.TextBoxNetPayable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetPayable.Location = New System.Drawing.Point(986, 525)
        Me.TextBoxNetPayable.Name = "TextBoxNetPayable"
        Me.TextBoxNetPayable.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxNetPayable.TabIndex = 946
        Me.TextBoxNetPayable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(883, 508)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 943
        Me.Label12.Text = "Discount"
        '
        'TextBoxDiscount
        '
        Me.TextBoxDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDiscount.Location = New System.Drawing.Point(986, 504)
        Me.TextBoxDiscount.Name = "TextBoxDiscount"
        Me.TextBoxDiscount.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxDiscount.TabIndex = 944
        Me.TextBoxDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(883, 487)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 941
        Me.Label11.Text = "Total"
        '
        'TextBoxTotal
        '
        Me.TextBoxTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotal.Location = New System.Drawing.Point(986, 483)
        Me.TextBoxTotal.Name = "TextBoxTotal"
        Me.TextBoxTotal.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxTotal.TabIndex = 942
        Me.TextBoxTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(883, 466)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 939
        Me.Label10.Text = "Other Cost"
        '
        'TextBoxOtherCost
        '
        Me.TextBoxOtherCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOtherCost.Location = New System.Drawing.Point(986, 462)
        Me.TextBoxOtherCost.Name = "TextBoxOtherCost"
        Me.TextBoxOtherCost.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxOtherCost.TabIndex = 940
        Me.TextBoxOtherCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(883, 445)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 937
        Me.Label9.Text = "Tax"
        '
        'TextBoxTax
        '
        Me.TextBoxTax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTax.Location = New System.Drawing.Point(986, 441)
        Me.TextBoxTax.Name = "TextBoxTax"
        Me.TextBoxTax.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxTax.TabIndex = 938
        Me.TextBoxTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(883, 424)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 935
        Me.Label8.Text = "Vat"
        '
        'TextBoxVat
        '
        Me.TextBoxVat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVat.Location = New System.Drawing.Point(986, 420)
        Me.TextBoxVat.Name = "TextBoxVat"
        Me.TextBoxVat.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxVat.TabIndex = 936
        Me.TextBoxVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(883, 403)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 933
        Me.Label7.Text = "Sub Total"
        '
        'TextBoxTotalAmount
        '
        Me.TextBoxTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalAmount.Location = New System.Drawing.Point(986, 399)
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        Me.TextBoxTotalAmount.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxTotalAmount.TabIndex = 934
        Me.TextBoxTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxSalesOrderTermsAndCondition
        '
        Me.TextBoxSalesOrderTermsAndCondition.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSalesOrderTermsAndCondition.Location = New System.Drawing.Point(5, 413)
        Me.TextBoxSalesOrderTermsAndCondition.Multiline = True
        Me.TextBoxSalesOrderTermsAndCondition.Name = "TextBoxSalesOrderTermsAndCondition"
        Me.TextBoxSalesOrderTermsAndCondition.Size = New System.Drawing.Size(265, 54)
        Me.TextBoxSalesOrderTermsAndCondition.TabIndex = 931
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 394)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 932
        Me.Label6.Text = "Terms && Conditions:"
        '
        'DateTimePickerSalesOrderShipmentDate
        '
        Me.DateTimePickerSalesOrderShipmentDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerSalesOrderShipmentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSalesOrderShipmentDate.Location = New System.Drawing.Point(82, 82)
        Me.DateTimePickerSalesOrderShipmentDate.Name = "DateTimePickerSalesOrderShipmentDate"
        Me.DateTimePickerSalesOrderShipmentDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerSalesOrderShipmentDate.TabIndex = 929
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 930
        Me.Label5.Text = "Shipment Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(767, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 928
        Me.Label4.Text = "Address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(181, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 926
        Me.Label3.Text = "Customer"
        '
        'TextBoxSalesOrderTo
        '
        Me.TextBoxSalesOrderTo.Location = New System.Drawing.Point(532, 60)
        Me.TextBoxSalesOrderTo.Name = "TextBoxSalesOrderTo"
        Me.TextBoxSalesOrderTo.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxSalesOrderTo.TabIndex = 927
        '
        'TextBoxSalesOrderToAddress
        '
        Me.TextBoxSalesOrderToAddress.Location = New System.Drawing.Point(815, 62)
        Me.TextBoxSalesOrderToAddress.Multiline = True
        Me.TextBoxSalesOrderToAddress.Name = "TextBoxSalesOrderToAddress"
        Me.TextBoxSalesOrderToAddress.Size = New System.Drawing.Size(204, 40)
        Me.TextBoxSalesOrderToAddress.TabIndex = 925
        '
        'LabelQuotationStatus
        '
        Me.LabelQuotationStatus.AutoSize = True
        Me.LabelQuotationStatus.Location = New System.Drawing.Point(12, 11)
        Me.LabelQuotationStatus.Name = "LabelQuotationStatus"
        Me.LabelQuotationStatus.Size = New System.Drawing.Size(95, 13)
        Me.LabelQuotationStatus.TabIndex = 920
        Me.LabelQuotationStatus.Text = "Sales Order Status"
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdate.Location = New System.Drawing.Point(759, 574)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(157, 38)
        Me.ButtonUpdate.TabIndex = 924
        Me.ButtonUpdate.Text = "&Update Old Sales Order"
        Me.ButtonUpdate.UseVisualStyleBackColor = True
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
        'ComboBoxSalesOrderStatus
        '
        Me.ComboBoxSalesOrderStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSalesOrderStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSalesOrderStatus.BackColor = System.Drawing.SystemColors.Info
        Me.ComboBoxSalesOrderStatus.FormattingEnabled = True
        Me.ComboBoxSalesOrderStatus.Items.AddRange(New Object() {"Approved", "Canceld", "Not Approved", "Pending"})
        Me.ComboBoxSalesOrderStatus.Location = New System.Drawing.Point(12, 30)
        Me.ComboBoxSalesOrderStatus.Name = "ComboBoxSalesOrderStatus"
        Me.ComboBoxSalesOrderStatus.Size = New System.Drawing.Size(204, 21)
        Me.ComboBoxSalesOrderStatus.Sorted = True
        Me.ComboBoxSalesOrderStatus.TabIndex = 919
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(127, 531)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(78, 38)
        Me.ButtonPrintPreview.TabIndex = 918
        Me.ButtonPrintPreview.Text = "&Print Preview"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'TextBoxSalesOrderNote
        '
        Me.TextBoxSalesOrderNote.Location = New System.Drawing.Point(13, 417)
        Me.TextBoxSalesOrderNote.Multiline = True
        Me.TextBoxSalesOrderNote.Name = "TextBoxSalesOrderNote"
        Me.TextBoxSalesOrderNote.Size = New System.Drawing.Size(188, 70)
        Me.TextBoxSalesOrderNote.TabIndex = 912
        '
        'LabelNote
        '
        Me.LabelNote.AutoSize = True
        Me.LabelNote.Location = New System.Drawing.Point(13, 400)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(30, 13)
        Me.LabelNote.TabIndex = 917
        Me.LabelNote.Text = "Note"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(917, 574)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(165, 38)
        Me.ButtonSave.TabIndex = 913
        Me.ButtonSave.Text = "&Save New Sales Order"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'DateTimePickerSalesOrderDate
        '
        Me.DateTimePickerSalesOrderDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerSalesOrderDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSalesOrderDate.Location = New System.Drawing.Point(82, 60)
        Me.DateTimePickerSalesOrderDate.Name = "DateTimePickerSalesOrderDate"
        Me.DateTimePickerSalesOrderDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerSalesOrderDate.TabIndex = 909
        '
        'LabelOrderDate
        '
        Me.LabelOrderDate.AutoSize = True
        Me.LabelOrderDate.Location = New System.Drawing.Point(19, 64)
        Me.LabelOrderDate.Name = "LabelOrderDate"
        Me.LabelOrderDate.Size = New System.Drawing.Size(59, 13)
        Me.LabelOrderDate.TabIndex = 915
        Me.LabelOrderDate.Text = "Order Date"
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.StyleNo, Me.Qty, Me.AMOUNT, Me.Total, Me.POOrderNo, Me.BuyerProposedDeliveryDate, Me.FactoryProposedDeliveryDate, Me.Remarks, Me.StockQuantity, Me.Unit, Me.InventoryDetails, Me.dgvProductName, Me.StyleGroup, Me.StyleSubGroup})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 136)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1076, 245)
        Me.DataGridView1.TabIndex = 914
        '
        'TextBoxSalesOrderPreparedBy
        '
        Me.TextBoxSalesOrderPreparedBy.Enabled = False
        Me.TextBoxSalesOrderPreparedBy.Location = New System.Drawing.Point(13, 239)
        Me.TextBoxSalesOrderPreparedBy.Name = "TextBoxSalesOrderPreparedBy"
        Me.TextBoxSalesOrderPreparedBy.Size = New System.Drawing.Size(188, 20)
        Me.TextBoxSalesOrderPreparedBy.TabIndex = 911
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
        'DateTimePickerPODate
        '
        Me.DateTimePickerPODate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerPODate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerPODate.Location = New System.Drawing.Point(82, 104)
        Me.DateTimePickerPODate.Name = "DateTimePickerPODate"
        Me.DateTimePickerPODate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerPODate.TabIndex = 971
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(30, 108)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 13)
        Me.Label26.TabIndex = 972
        Me.Label26.Text = "PO Date"
        '
        'TextBoxRefPO
        '
        Me.TextBoxRefPO.Location = New System.Drawing.Point(255, 83)
        Me.TextBoxRefPO.Multiline = True
        Me.TextBoxRefPO.Name = "TextBoxRefPO"
        Me.TextBoxRefPO.Size = New System.Drawing.Size(174, 39)
        Me.TextBoxRefPO.TabIndex = 973
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(182, 86)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 13)
        Me.Label27.TabIndex = 974
        Me.Label27.Text = "Ref PO"
        '
        'TextBoxTradeTerms
        '
        Me.TextBoxTradeTerms.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTradeTerms.Location = New System.Drawing.Point(272, 413)
        Me.TextBoxTradeTerms.Multiline = True
        Me.TextBoxTradeTerms.Name = "TextBoxTradeTerms"
        Me.TextBoxTradeTerms.Size = New System.Drawing.Size(194, 54)
        Me.TextBoxTradeTerms.TabIndex = 975
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(272, 395)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 13)
        Me.Label28.TabIndex = 976
        Me.Label28.Text = "Trade Terms:"
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 470)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 13)
        Me.Label29.TabIndex = 978
        Me.Label29.Text = "Bank Name:"
        '
        'TextBoxBankBranch
        '
        Me.TextBoxBankBranch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBankBranch.Location = New System.Drawing.Point(82, 516)
        Me.TextBoxBankBranch.Name = "TextBoxBankBranch"
        Me.TextBoxBankBranch.Size = New System.Drawing.Size(384, 20)
        Me.TextBoxBankBranch.TabIndex = 979
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(32, 516)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 13)
        Me.Label30.TabIndex = 980
        Me.Label30.Text = "Branch:"
        '
        'TextBoxBankAddress
        '
        Me.TextBoxBankAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBankAddress.Location = New System.Drawing.Point(82, 538)
        Me.TextBoxBankAddress.Name = "TextBoxBankAddress"
        Me.TextBoxBankAddress.Size = New System.Drawing.Size(384, 20)
        Me.TextBoxBankAddress.TabIndex = 981
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(28, 538)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 13)
        Me.Label31.TabIndex = 982
        Me.Label31.Text = "Address:"
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(32, 496)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 13)
        Me.Label32.TabIndex = 984
        Me.Label32.Text = "AC No.:"
        '
        'TextBoxBankSwiftCode
        '
        Me.TextBoxBankSwiftCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxBankSwiftCode.Location = New System.Drawing.Point(336, 492)
        Me.TextBoxBankSwiftCode.Name = "TextBoxBankSwiftCode"
        Me.TextBoxBankSwiftCode.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxBankSwiftCode.TabIndex = 985
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(274, 496)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 13)
        Me.Label33.TabIndex = 986
        Me.Label33.Text = "Swift Code:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.GroupBox2.Controls.Add(Me.LabelQuotationStatus)
        Me.GroupBox2.Controls.Add(Me.ComboBoxSalesOrderStatus)
        Me.GroupBox2.Controls.Add(Me.TextBoxSalesOrderApprovedBy)
        Me.GroupBox2.Controls.Add(Me.LabelApprovedBy)
        Me.GroupBox2.Location = New System.Drawing.Point(651, 425)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(226, 137)
        Me.GroupBox2.TabIndex = 987
        Me.GroupBox2.TabStop = False
        '
        'ComboBoxSalesPerson
        '
        Me.ComboBoxSalesPerson.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSalesPerson.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSalesPerson.Enabled = False
        Me.ComboBoxSalesPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxSalesPerson.FormattingEnabled = True
        Me.ComboBoxSalesPerson.Location = New System.Drawing.Point(13, 171)
        Me.ComboBoxSalesPerson.Name = "ComboBoxSalesPerson"
        Me.ComboBoxSalesPerson.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxSalesPerson.Sorted = True
        Me.ComboBoxSalesPerson.TabIndex = 988
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label34.Location = New System.Drawing.Point(13, 151)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(69, 13)
        Me.Label34.TabIndex = 989
        Me.Label34.Text = "Sales Person"
        '
        'ComboBoxBankName
        '
        Me.ComboBoxBankName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBankName.Enabled = False
        Me.ComboBoxBankName.FormattingEnabled = True
        Me.ComboBoxBankName.Location = New System.Drawing.Point(82, 469)
        Me.ComboBoxBankName.Name = "ComboBoxBankName"
        Me.ComboBoxBankName.Size = New System.Drawing.Size(384, 21)
        Me.ComboBoxBankName.TabIndex = 990
        '
        'ComboBoxBankACNo
        '
        Me.ComboBoxBankACNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxBankACNo.Enabled = False
        Me.ComboBoxBankACNo.FormattingEnabled = True
        Me.ComboBoxBankACNo.Location = New System.Drawing.Point(82, 492)
        Me.ComboBoxBankACNo.Name = "ComboBoxBankACNo"
        Me.ComboBoxBankACNo.Size = New System.Drawing.Size(188, 21)
        Me.ComboBoxBankACNo.TabIndex = 991
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 200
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
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Buyer Proposed Delivery Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 120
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
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "ProductQuantity6"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "ProductQuantity5"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.GroupBox3.Controls.Add(Me.ButtonClear)
        Me.GroupBox3.Controls.Add(Me.LabelPreparedBy)
        Me.GroupBox3.Controls.Add(Me.TextBoxSalesOrderPreparedBy)
        Me.GroupBox3.Controls.Add(Me.ButtonSearch)
        Me.GroupBox3.Controls.Add(Me.LabelNote)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox3.Controls.Add(Me.TextBoxSalesOrderNote)
        Me.GroupBox3.Controls.Add(Me.ComboBoxSalesPerson)
        Me.GroupBox3.Controls.Add(Me.ButtonPrintPreview)
        Me.GroupBox3.Controls.Add(Me.LabelOrderNumber)
        Me.GroupBox3.Controls.Add(Me.CheckBoxPadPrint)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.TextBoxSalesOrderPreparedByDesignation)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.TextBoxSalesOrderNumber)
        Me.GroupBox3.Controls.Add(Me.TextBoxSalesOrderPreparedByDepartment)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TextBoxSalesOrderPreparedByName)
        Me.GroupBox3.Location = New System.Drawing.Point(1088, 44)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(212, 574)
        Me.GroupBox3.TabIndex = 992
        Me.GroupBox3.TabStop = False
        '
        'TextBoxCheckedBy
        '
        Me.TextBoxCheckedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCheckedBy.Location = New System.Drawing.Point(470, 504)
        Me.TextBoxCheckedBy.Multiline = True
        Me.TextBoxCheckedBy.Name = "TextBoxCheckedBy"
        Me.TextBoxCheckedBy.Size = New System.Drawing.Size(176, 54)
        Me.TextBoxCheckedBy.TabIndex = 993
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(470, 486)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(68, 13)
        Me.Label37.TabIndex = 994
        Me.Label37.Text = "Checked By:"
        '
        'SN
        '
        Me.SN.HeaderText = "SN"
        Me.SN.Name = "SN"
        Me.SN.Width = 50
        '
        'StyleNo
        '
        Me.StyleNo.HeaderText = "StyleNo"
        Me.StyleNo.Name = "StyleNo"
        Me.StyleNo.Width = 120
        '
        'Qty
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle8
        Me.Qty.HeaderText = "Quantity"
        Me.Qty.Name = "Qty"
        '
        'AMOUNT
        '
        Me.AMOUNT.HeaderText = "Rate"
        Me.AMOUNT.Name = "AMOUNT"
        Me.AMOUNT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AMOUNT.Width = 80
        '
        'Total
        '
        Me.Total.HeaderText = "Total"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Total.Width = 80
        '
        'POOrderNo
        '
        Me.POOrderNo.HeaderText = "PO Order No"
        Me.POOrderNo.Name = "POOrderNo"
        '
        'BuyerProposedDeliveryDate
        '
        Me.BuyerProposedDeliveryDate.HeaderText = "Buyer Proposed Delivery Date"
        Me.BuyerProposedDeliveryDate.Name = "BuyerProposedDeliveryDate"
        Me.BuyerProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BuyerProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.BuyerProposedDeliveryDate.Width = 120
        '
        'FactoryProposedDeliveryDate
        '
        Me.FactoryProposedDeliveryDate.HeaderText = "Factory Proposed Delivery Date"
        Me.FactoryProposedDeliveryDate.Name = "FactoryProposedDeliveryDate"
        Me.FactoryProposedDeliveryDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FactoryProposedDeliveryDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.FactoryProposedDeliveryDate.Width = 120
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        '
        'StockQuantity
        '
        Me.StockQuantity.HeaderText = "Stock Quantity"
        Me.StockQuantity.Name = "StockQuantity"
        Me.StockQuantity.ReadOnly = True
        Me.StockQuantity.Visible = False
        Me.StockQuantity.Width = 80
        '
        'Unit
        '
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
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
        'StyleGroup
        '
        Me.StyleGroup.HeaderText = "Group"
        Me.StyleGroup.Name = "StyleGroup"
        '
        'StyleSubGroup
        '
        Me.StyleSubGroup.HeaderText = "Sub Group"
        Me.StyleSubGroup.Name = "StyleSubGroup"
        '
        'scm_SalesOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1299, 618)
        Me.Controls.Add(Me.TextBoxCheckedBy)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ComboBoxBankACNo)
        Me.Controls.Add(Me.ComboBoxBankName)
        Me.Controls.Add(Me.TextBoxRefPO)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBoxBankSwiftCode)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBoxBankAddress)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBoxBankBranch)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TextBoxTradeTerms)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.DateTimePickerPODate)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBoxSalesOrderToEmail)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBoxTaxParcent)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBoxSalesOrderToContactNo)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBoxSalesOrderToContactPerson)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ComboBoxStyleNo)
        Me.Controls.Add(Me.TextBoxVATParcent)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBoxTotalQuantity)
        Me.Controls.Add(Me.ComboBoxCustomer)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBoxNetPayable)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBoxDiscount)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxTotal)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxOtherCost)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxTax)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxVat)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxTotalAmount)
        Me.Controls.Add(Me.TextBoxSalesOrderTermsAndCondition)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DateTimePickerSalesOrderShipmentDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxSalesOrderTo)
        Me.Controls.Add(Me.TextBoxSalesOrderToAddress)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.DateTimePickerSalesOrderDate)
        Me.Controls.Add(Me.LabelOrderDate)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "scm_SalesOrder"
        Me.Text = "Sales Order"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
