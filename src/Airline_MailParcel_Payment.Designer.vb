Partial Class Airline_MailParcel_Payment
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle115 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle116 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle117 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle118 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle119 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle120 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle121 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxCustomer = New System.Windows.Forms.ComboBox()
        Me.ComboBoxParcelSenderType = New System.Windows.Forms.ComboBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DateTimePickerSaleDateTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DateTimePickerSaleTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerSaleTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerSaleDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.DateTimePickerAdjustmentDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelAdjustmentDate = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelReceiptNo = New System.Windows.Forms.Label()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.TextBoxReceiptNo = New System.Windows.Forms.TextBox()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.ButtonPrintMoneyReceipt = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.InvoiceNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aParcelID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdjustmentDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiptNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CashPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPaymentMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentEntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxCashPayment = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SelectParcelID = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParcelID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleDates = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxParcelID = New System.Windows.Forms.TextBox()
        Me.LabelPayment = New System.Windows.Forms.Label()
        Me.LabelInvoices = New System.Windows.Forms.Label()
        Me.TextBoxCreditAmount = New System.Windows.Forms.TextBox()
        Me.LabelCreditAmount = New System.Windows.Forms.Label()
        Me.TextBoxPaidAmount = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.LabelTotalAmount = New System.Windows.Forms.Label()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.LabelPaidAmount = New System.Windows.Forms.Label()
        Me.LabelPaymentDetails = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonDueReport = New System.Windows.Forms.Button()
        Me.ButtonShowPaymentAdjustment = New System.Windows.Forms.Button()
        Me.DateTimePickerAdjustmentTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerAdjustmentFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboboxCurrency = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxPaymentBy = New System.Windows.Forms.TextBox()
        Me.LabelChequeDate = New System.Windows.Forms.Label()
        Me.DateTimePickerChequeDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelChequeNo = New System.Windows.Forms.Label()
        Me.TextBoxChequeNo = New System.Windows.Forms.TextBox()
        Me.ComboBoxBank = New System.Windows.Forms.ComboBox()
        Me.LabelBankName = New System.Windows.Forms.Label()
        Me.LabelAuthorizationCode = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizationCode = New System.Windows.Forms.TextBox()
        Me.TextBoxBankCardPart4 = New System.Windows.Forms.TextBox()
        Me.LabelCardPart3 = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart3 = New System.Windows.Forms.TextBox()
        Me.LabelCardPart2 = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart2 = New System.Windows.Forms.TextBox()
        Me.LabelCardPart1 = New System.Windows.Forms.Label()
        Me.LabelCardNo = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart1 = New System.Windows.Forms.TextBox()
        Me.LabelCheckDetails = New System.Windows.Forms.Label()
        Me.TextBoxOtherPaymentDetails = New System.Windows.Forms.TextBox()
        Me.ComboBoxOtherPaymentMethod = New System.Windows.Forms.ComboBox()
        Me.TextBoxOtherPayment = New System.Windows.Forms.TextBox()
        Me.LabelUnselectAll = New System.Windows.Forms.Label()
        Me.LabelSelectAl = New System.Windows.Forms.Label()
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
        Me.LabelBankBranch = New System.Windows.Forms.Label()
        Me.ComboBoxBankBranch = New System.Windows.Forms.ComboBox()
        Me.GroupBoxChequeDetails = New System.Windows.Forms.GroupBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxChequeDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(-1, 483)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(772, 2)
        Me.Label1.TabIndex = 327
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBoxCustomer)
        Me.GroupBox2.Controls.Add(Me.ComboBoxParcelSenderType)
        Me.GroupBox2.Controls.Add(Me.ButtonShow)
        Me.GroupBox2.Controls.Add(Me.GroupBoxSearch)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerSaleDateTo)
        Me.GroupBox2.Controls.Add(Me.LabelDateTo)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerSaleTimeTo)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerSaleTimeFrom)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerSaleDateFrom)
        Me.GroupBox2.Controls.Add(Me.LabelDateFrom)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(750, 78)
        Me.GroupBox2.TabIndex = 320
        Me.GroupBox2.TabStop = False
        '
        'ComboBoxCustomer
        '
        Me.ComboBoxCustomer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCustomer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCustomer.FormattingEnabled = True
        Me.ComboBoxCustomer.Location = New System.Drawing.Point(251, 44)
        Me.ComboBoxCustomer.Name = "ComboBoxCustomer"
        Me.ComboBoxCustomer.Size = New System.Drawing.Size(249, 24)
        Me.ComboBoxCustomer.Sorted = True
        Me.ComboBoxCustomer.TabIndex = 793
        '
        'ComboBoxParcelSenderType
        '
        Me.ComboBoxParcelSenderType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxParcelSenderType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxParcelSenderType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxParcelSenderType.FormattingEnabled = True
        Me.ComboBoxParcelSenderType.Items.AddRange(New Object() {"Corporate", "General", "Official"})
        Me.ComboBoxParcelSenderType.Location = New System.Drawing.Point(251, 14)
        Me.ComboBoxParcelSenderType.Name = "ComboBoxParcelSenderType"
        Me.ComboBoxParcelSenderType.Size = New System.Drawing.Size(249, 24)
        Me.ComboBoxParcelSenderType.Sorted = True
        Me.ComboBoxParcelSenderType.TabIndex = 777
        '
        'ButtonShow
        '
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(504, 13)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(77, 56)
        Me.ButtonShow.TabIndex = 278
        Me.ButtonShow.Text = "Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(599, 14)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(145, 43)
        Me.GroupBoxSearch.TabIndex = 278
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(6, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(133, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'DateTimePickerSaleDateTo
        '
        Me.DateTimePickerSaleDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerSaleDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerSaleDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleDateTo.Location = New System.Drawing.Point(51, 45)
        Me.DateTimePickerSaleDateTo.Name = "DateTimePickerSaleDateTo"
        Me.DateTimePickerSaleDateTo.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerSaleDateTo.TabIndex = 1
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateTo.Location = New System.Drawing.Point(7, 48)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(25, 16)
        Me.LabelDateTo.TabIndex = 238
        Me.LabelDateTo.Text = "To"
        '
        'DateTimePickerSaleTimeTo
        '
        Me.DateTimePickerSaleTimeTo.AccessibleDescription = ""
        Me.DateTimePickerSaleTimeTo.CustomFormat = "hh:mm tt"
        Me.DateTimePickerSaleTimeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerSaleTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleTimeTo.Location = New System.Drawing.Point(158, 45)
        Me.DateTimePickerSaleTimeTo.Name = "DateTimePickerSaleTimeTo"
        Me.DateTimePickerSaleTimeTo.ShowUpDown = True
        Me.DateTimePickerSaleTimeTo.Size = New System.Drawing.Size(83, 22)
        Me.DateTimePickerSaleTimeTo.TabIndex = 240
        '
        'DateTimePickerSaleTimeFrom
        '
        Me.DateTimePickerSaleTimeFrom.CustomFormat = "hh:mm tt"
        Me.DateTimePickerSaleTimeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerSaleTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleTimeFrom.Location = New System.Drawing.Point(158, 15)
        Me.DateTimePickerSaleTimeFrom.Name = "DateTimePickerSaleTimeFrom"
        Me.DateTimePickerSaleTimeFrom.ShowUpDown = True
        Me.DateTimePickerSaleTimeFrom.Size = New System.Drawing.Size(83, 22)
        Me.DateTimePickerSaleTimeFrom.TabIndex = 236
        '
        'DateTimePickerSaleDateFrom
        '
        Me.DateTimePickerSaleDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerSaleDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerSaleDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleDateFrom.Location = New System.Drawing.Point(51, 15)
        Me.DateTimePickerSaleDateFrom.Name = "DateTimePickerSaleDateFrom"
        Me.DateTimePickerSaleDateFrom.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerSaleDateFrom.TabIndex = 0
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateFrom.Location = New System.Drawing.Point(7, 18)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(39, 16)
        Me.LabelDateFrom.TabIndex = 232
        Me.LabelDateFrom.Text = "From"
        '
        'DateTimePickerAdjustmentDate
        '
        Me.DateTimePickerAdjustmentDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerAdjustmentDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerAdjustmentDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerAdjustmentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerAdjustmentDate.Location = New System.Drawing.Point(121, 341)
        Me.DateTimePickerAdjustmentDate.Name = "DateTimePickerAdjustmentDate"
        Me.DateTimePickerAdjustmentDate.Size = New System.Drawing.Size(101, 23)
        Me.DateTimePickerAdjustmentDate.TabIndex = 325
        '
        'LabelAdjustmentDate
        '
        Me.LabelAdjustmentDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelAdjustmentDate.AutoSize = True
        Me.LabelAdjustmentDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelAdjustmentDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelAdjustmentDate.Location = New System.Drawing.Point(9, 344)
        Me.LabelAdjustmentDate.Name = "LabelAdjustmentDate"
        Me.LabelAdjustmentDate.Size = New System.Drawing.Size(96, 16)
        Me.LabelAdjustmentDate.TabIndex = 324
        Me.LabelAdjustmentDate.Text = "Pyament Date:"
        '
        'Label19
        '
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(1, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 23)
        Me.Label19.TabIndex = 309
        '
        'LabelReceiptNo
        '
        Me.LabelReceiptNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelReceiptNo.AutoSize = True
        Me.LabelReceiptNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelReceiptNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelReceiptNo.Location = New System.Drawing.Point(781, 488)
        Me.LabelReceiptNo.Name = "LabelReceiptNo"
        Me.LabelReceiptNo.Size = New System.Drawing.Size(79, 16)
        Me.LabelReceiptNo.TabIndex = 323
        Me.LabelReceiptNo.Text = "Receipt No."
        '
        'TextBoxItemCode
        '
        Me.TextBoxItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCode.Location = New System.Drawing.Point(1, 5)
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.TextBoxItemCode.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxItemCode.TabIndex = 310
        '
        'TextBoxReceiptNo
        '
        Me.TextBoxReceiptNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceiptNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiptNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxReceiptNo.Location = New System.Drawing.Point(870, 484)
        Me.TextBoxReceiptNo.MaxLength = 100
        Me.TextBoxReceiptNo.Name = "TextBoxReceiptNo"
        Me.TextBoxReceiptNo.Size = New System.Drawing.Size(131, 24)
        Me.TextBoxReceiptNo.TabIndex = 322
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxRemarks.Location = New System.Drawing.Point(287, 340)
        Me.TextBoxRemarks.MaxLength = 100
        Me.TextBoxRemarks.Multiline = True
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(266, 24)
        Me.TextBoxRemarks.TabIndex = 319
        '
        'ButtonPrintMoneyReceipt
        '
        Me.ButtonPrintMoneyReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintMoneyReceipt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPrintMoneyReceipt.Location = New System.Drawing.Point(1059, 484)
        Me.ButtonPrintMoneyReceipt.Name = "ButtonPrintMoneyReceipt"
        Me.ButtonPrintMoneyReceipt.Size = New System.Drawing.Size(125, 24)
        Me.ButtonPrintMoneyReceipt.TabIndex = 318
        Me.ButtonPrintMoneyReceipt.Text = "&Print Payment Receipt"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceNumber, Me.aParcelID, Me.SalesDate, Me.AdjustmentDate, Me.ReceiptNumber, Me.CashPayment, Me.OtherPayment, Me.OtherPaymentMethod, Me.EntryBy, Me.PaymentEntryOn})
        Me.DataGridView2.Location = New System.Drawing.Point(776, 81)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(408, 385)
        Me.DataGridView2.TabIndex = 313
        '
        'InvoiceNumber
        '
        Me.InvoiceNumber.HeaderText = "Invoice Number"
        Me.InvoiceNumber.Name = "InvoiceNumber"
        Me.InvoiceNumber.ReadOnly = True
        Me.InvoiceNumber.Width = 120
        '
        'aParcelID
        '
        Me.aParcelID.HeaderText = "ID"
        Me.aParcelID.Name = "aParcelID"
        Me.aParcelID.ReadOnly = True
        '
        'SalesDate
        '
        Me.SalesDate.HeaderText = "MailParcel Date"
        Me.SalesDate.Name = "SalesDate"
        Me.SalesDate.ReadOnly = True
        '
        'AdjustmentDate
        '
        DataGridViewCellStyle109.Format = "dd/MM/yyyy"
        Me.AdjustmentDate.DefaultCellStyle = DataGridViewCellStyle109
        Me.AdjustmentDate.HeaderText = "Adjustment Date"
        Me.AdjustmentDate.Name = "AdjustmentDate"
        Me.AdjustmentDate.ReadOnly = True
        '
        'ReceiptNumber
        '
        Me.ReceiptNumber.HeaderText = "Receipt Number"
        Me.ReceiptNumber.Name = "ReceiptNumber"
        Me.ReceiptNumber.ReadOnly = True
        '
        'CashPayment
        '
        Me.CashPayment.HeaderText = "Cash Amount"
        Me.CashPayment.Name = "CashPayment"
        Me.CashPayment.ReadOnly = True
        Me.CashPayment.Width = 120
        '
        'OtherPayment
        '
        Me.OtherPayment.HeaderText = "Other Amount"
        Me.OtherPayment.Name = "OtherPayment"
        Me.OtherPayment.ReadOnly = True
        '
        'OtherPaymentMethod
        '
        Me.OtherPaymentMethod.HeaderText = "Other Method"
        Me.OtherPaymentMethod.Name = "OtherPaymentMethod"
        Me.OtherPaymentMethod.ReadOnly = True
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "Entry By"
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        Me.EntryBy.Width = 120
        '
        'PaymentEntryOn
        '
        DataGridViewCellStyle110.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle110.NullValue = Nothing
        Me.PaymentEntryOn.DefaultCellStyle = DataGridViewCellStyle110
        Me.PaymentEntryOn.HeaderText = "Entry On"
        Me.PaymentEntryOn.Name = "PaymentEntryOn"
        Me.PaymentEntryOn.ReadOnly = True
        Me.PaymentEntryOn.Width = 150
        '
        'Label13
        '
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(1, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 23)
        Me.Label13.TabIndex = 311
        '
        'Label15
        '
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(1, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 23)
        Me.Label15.TabIndex = 312
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(769, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(3, 520)
        Me.Label11.TabIndex = 304
        '
        'TextBoxCashPayment
        '
        Me.TextBoxCashPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCashPayment.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxCashPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCashPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxCashPayment.Location = New System.Drawing.Point(651, 423)
        Me.TextBoxCashPayment.MaxLength = 100
        Me.TextBoxCashPayment.Name = "TextBoxCashPayment"
        Me.TextBoxCashPayment.Size = New System.Drawing.Size(113, 24)
        Me.TextBoxCashPayment.TabIndex = 299
        Me.TextBoxCashPayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectParcelID, Me.Customer, Me.ParcelID, Me.SaleDates, Me.Total, Me.Discounts, Me.VAT, Me.Credit})
        Me.DataGridView1.Location = New System.Drawing.Point(13, 115)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(750, 192)
        Me.DataGridView1.TabIndex = 301
        '
        'SelectParcelID
        '
        Me.SelectParcelID.HeaderText = "Select"
        Me.SelectParcelID.Name = "SelectParcelID"
        Me.SelectParcelID.Width = 50
        '
        'Customer
        '
        Me.Customer.HeaderText = "Customer"
        Me.Customer.Name = "Customer"
        Me.Customer.ReadOnly = True
        '
        'ParcelID
        '
        Me.ParcelID.HeaderText = "ID"
        Me.ParcelID.Name = "ParcelID"
        Me.ParcelID.ReadOnly = True
        '
        'SaleDates
        '
        DataGridViewCellStyle111.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.SaleDates.DefaultCellStyle = DataGridViewCellStyle111
        Me.SaleDates.HeaderText = "Sales Date"
        Me.SaleDates.Name = "SaleDates"
        Me.SaleDates.ReadOnly = True
        Me.SaleDates.Width = 150
        '
        'Total
        '
        Me.Total.HeaderText = "Total"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Width = 80
        '
        'Discounts
        '
        Me.Discounts.HeaderText = "Discount"
        Me.Discounts.Name = "Discounts"
        Me.Discounts.ReadOnly = True
        Me.Discounts.Width = 80
        '
        'VAT
        '
        Me.VAT.HeaderText = "VAT"
        Me.VAT.Name = "VAT"
        Me.VAT.ReadOnly = True
        Me.VAT.Width = 50
        '
        'Credit
        '
        Me.Credit.HeaderText = "Due"
        Me.Credit.Name = "Credit"
        Me.Credit.ReadOnly = True
        '
        'TextBoxParcelID
        '
        Me.TextBoxParcelID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxParcelID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxParcelID.Enabled = False
        Me.TextBoxParcelID.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxParcelID.Location = New System.Drawing.Point(121, 313)
        Me.TextBoxParcelID.MaxLength = 100
        Me.TextBoxParcelID.Multiline = True
        Me.TextBoxParcelID.Name = "TextBoxParcelID"
        Me.TextBoxParcelID.Size = New System.Drawing.Size(209, 24)
        Me.TextBoxParcelID.TabIndex = 298
        '
        'LabelPayment
        '
        Me.LabelPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelPayment.AutoSize = True
        Me.LabelPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelPayment.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPayment.Location = New System.Drawing.Point(561, 426)
        Me.LabelPayment.Name = "LabelPayment"
        Me.LabelPayment.Size = New System.Drawing.Size(87, 16)
        Me.LabelPayment.TabIndex = 317
        Me.LabelPayment.Text = "Cash Amount"
        '
        'LabelInvoices
        '
        Me.LabelInvoices.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelInvoices.AutoSize = True
        Me.LabelInvoices.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelInvoices.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelInvoices.Location = New System.Drawing.Point(9, 314)
        Me.LabelInvoices.Name = "LabelInvoices"
        Me.LabelInvoices.Size = New System.Drawing.Size(21, 16)
        Me.LabelInvoices.TabIndex = 302
        Me.LabelInvoices.Text = "ID"
        '
        'TextBoxCreditAmount
        '
        Me.TextBoxCreditAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCreditAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCreditAmount.Enabled = False
        Me.TextBoxCreditAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxCreditAmount.Location = New System.Drawing.Point(651, 396)
        Me.TextBoxCreditAmount.MaxLength = 100
        Me.TextBoxCreditAmount.Name = "TextBoxCreditAmount"
        Me.TextBoxCreditAmount.Size = New System.Drawing.Size(113, 24)
        Me.TextBoxCreditAmount.TabIndex = 316
        Me.TextBoxCreditAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCreditAmount
        '
        Me.LabelCreditAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCreditAmount.AutoSize = True
        Me.LabelCreditAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelCreditAmount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCreditAmount.Location = New System.Drawing.Point(561, 398)
        Me.LabelCreditAmount.Name = "LabelCreditAmount"
        Me.LabelCreditAmount.Size = New System.Drawing.Size(33, 16)
        Me.LabelCreditAmount.TabIndex = 315
        Me.LabelCreditAmount.Text = "Due"
        '
        'TextBoxPaidAmount
        '
        Me.TextBoxPaidAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPaidAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPaidAmount.Enabled = False
        Me.TextBoxPaidAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxPaidAmount.Location = New System.Drawing.Point(651, 369)
        Me.TextBoxPaidAmount.MaxLength = 100
        Me.TextBoxPaidAmount.Name = "TextBoxPaidAmount"
        Me.TextBoxPaidAmount.Size = New System.Drawing.Size(113, 24)
        Me.TextBoxPaidAmount.TabIndex = 314
        Me.TextBoxPaidAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(651, 488)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(113, 38)
        Me.btnSave.TabIndex = 300
        Me.btnSave.Text = "&Save"
        '
        'LabelTotalAmount
        '
        Me.LabelTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalAmount.AutoSize = True
        Me.LabelTotalAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelTotalAmount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTotalAmount.Location = New System.Drawing.Point(561, 346)
        Me.LabelTotalAmount.Name = "LabelTotalAmount"
        Me.LabelTotalAmount.Size = New System.Drawing.Size(60, 16)
        Me.LabelTotalAmount.TabIndex = 305
        Me.LabelTotalAmount.Text = "Total Bill"
        '
        'TextBoxTotalAmount
        '
        Me.TextBoxTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalAmount.Enabled = False
        Me.TextBoxTotalAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxTotalAmount.Location = New System.Drawing.Point(651, 342)
        Me.TextBoxTotalAmount.MaxLength = 100
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        Me.TextBoxTotalAmount.Size = New System.Drawing.Size(113, 24)
        Me.TextBoxTotalAmount.TabIndex = 308
        Me.TextBoxTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelPaidAmount
        '
        Me.LabelPaidAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelPaidAmount.AutoSize = True
        Me.LabelPaidAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelPaidAmount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPaidAmount.Location = New System.Drawing.Point(561, 372)
        Me.LabelPaidAmount.Name = "LabelPaidAmount"
        Me.LabelPaidAmount.Size = New System.Drawing.Size(84, 16)
        Me.LabelPaidAmount.TabIndex = 307
        Me.LabelPaidAmount.Text = "Paid Amount"
        '
        'LabelPaymentDetails
        '
        Me.LabelPaymentDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelPaymentDetails.AutoSize = True
        Me.LabelPaymentDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelPaymentDetails.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPaymentDetails.Location = New System.Drawing.Point(224, 345)
        Me.LabelPaymentDetails.Name = "LabelPaymentDetails"
        Me.LabelPaymentDetails.Size = New System.Drawing.Size(63, 16)
        Me.LabelPaymentDetails.TabIndex = 306
        Me.LabelPaymentDetails.Text = "Remarks"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ButtonDueReport)
        Me.GroupBox1.Controls.Add(Me.ButtonShowPaymentAdjustment)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerAdjustmentTo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerAdjustmentFrom)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(776, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 68)
        Me.GroupBox1.TabIndex = 331
        Me.GroupBox1.TabStop = False
        '
        'ButtonDueReport
        '
        Me.ButtonDueReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDueReport.Location = New System.Drawing.Point(308, 25)
        Me.ButtonDueReport.Name = "ButtonDueReport"
        Me.ButtonDueReport.Size = New System.Drawing.Size(95, 29)
        Me.ButtonDueReport.TabIndex = 835
        Me.ButtonDueReport.Text = "&Due Report"
        '
        'ButtonShowPaymentAdjustment
        '
        Me.ButtonShowPaymentAdjustment.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowPaymentAdjustment.Location = New System.Drawing.Point(160, 25)
        Me.ButtonShowPaymentAdjustment.Name = "ButtonShowPaymentAdjustment"
        Me.ButtonShowPaymentAdjustment.Size = New System.Drawing.Size(146, 29)
        Me.ButtonShowPaymentAdjustment.TabIndex = 278
        Me.ButtonShowPaymentAdjustment.Text = "Show Adjustment Payments"
        Me.ButtonShowPaymentAdjustment.UseVisualStyleBackColor = True
        '
        'DateTimePickerAdjustmentTo
        '
        Me.DateTimePickerAdjustmentTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerAdjustmentTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerAdjustmentTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerAdjustmentTo.Location = New System.Drawing.Point(44, 42)
        Me.DateTimePickerAdjustmentTo.Name = "DateTimePickerAdjustmentTo"
        Me.DateTimePickerAdjustmentTo.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerAdjustmentTo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(3, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 16)
        Me.Label2.TabIndex = 238
        Me.Label2.Text = "To"
        '
        'DateTimePickerAdjustmentFrom
        '
        Me.DateTimePickerAdjustmentFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerAdjustmentFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerAdjustmentFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerAdjustmentFrom.Location = New System.Drawing.Point(44, 14)
        Me.DateTimePickerAdjustmentFrom.Name = "DateTimePickerAdjustmentFrom"
        Me.DateTimePickerAdjustmentFrom.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerAdjustmentFrom.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(3, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 232
        Me.Label4.Text = "From"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.Location = New System.Drawing.Point(561, 318)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 16)
        Me.Label18.TabIndex = 800
        Me.Label18.Text = "Currency"
        '
        'ComboboxCurrency
        '
        Me.ComboboxCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboboxCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboboxCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboboxCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboboxCurrency.FormattingEnabled = True
        Me.ComboboxCurrency.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        Me.ComboboxCurrency.Location = New System.Drawing.Point(651, 314)
        Me.ComboboxCurrency.Name = "ComboboxCurrency"
        Me.ComboboxCurrency.Size = New System.Drawing.Size(113, 24)
        Me.ComboboxCurrency.TabIndex = 799
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(334, 317)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 16)
        Me.Label5.TabIndex = 801
        Me.Label5.Text = "Payment By:"
        '
        'TextBoxPaymentBy
        '
        Me.TextBoxPaymentBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPaymentBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPaymentBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxPaymentBy.Location = New System.Drawing.Point(422, 313)
        Me.TextBoxPaymentBy.MaxLength = 100
        Me.TextBoxPaymentBy.Name = "TextBoxPaymentBy"
        Me.TextBoxPaymentBy.Size = New System.Drawing.Size(131, 24)
        Me.TextBoxPaymentBy.TabIndex = 802
        '
        'LabelChequeDate
        '
        Me.LabelChequeDate.AutoSize = True
        Me.LabelChequeDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChequeDate.Location = New System.Drawing.Point(366, 61)
        Me.LabelChequeDate.Name = "LabelChequeDate"
        Me.LabelChequeDate.Size = New System.Drawing.Size(42, 17)
        Me.LabelChequeDate.TabIndex = 832
        Me.LabelChequeDate.Text = "Date:"
        '
        'DateTimePickerChequeDate
        '
        Me.DateTimePickerChequeDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerChequeDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerChequeDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerChequeDate.Location = New System.Drawing.Point(408, 58)
        Me.DateTimePickerChequeDate.Name = "DateTimePickerChequeDate"
        Me.DateTimePickerChequeDate.Size = New System.Drawing.Size(146, 21)
        Me.DateTimePickerChequeDate.TabIndex = 831
        '
        'LabelChequeNo
        '
        Me.LabelChequeNo.AutoSize = True
        Me.LabelChequeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChequeNo.Location = New System.Drawing.Point(6, 62)
        Me.LabelChequeNo.Name = "LabelChequeNo"
        Me.LabelChequeNo.Size = New System.Drawing.Size(78, 17)
        Me.LabelChequeNo.TabIndex = 829
        Me.LabelChequeNo.Text = "Cheque/ID:"
        '
        'TextBoxChequeNo
        '
        Me.TextBoxChequeNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChequeNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxChequeNo.Location = New System.Drawing.Point(118, 59)
        Me.TextBoxChequeNo.Name = "TextBoxChequeNo"
        Me.TextBoxChequeNo.Size = New System.Drawing.Size(233, 21)
        Me.TextBoxChequeNo.TabIndex = 830
        '
        'ComboBoxBank
        '
        Me.ComboBoxBank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBank.FormattingEnabled = True
        Me.ComboBoxBank.Location = New System.Drawing.Point(118, 34)
        Me.ComboBoxBank.Name = "ComboBoxBank"
        Me.ComboBoxBank.Size = New System.Drawing.Size(233, 23)
        Me.ComboBoxBank.TabIndex = 827
        '
        'LabelBankName
        '
        Me.LabelBankName.AutoSize = True
        Me.LabelBankName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBankName.Location = New System.Drawing.Point(6, 36)
        Me.LabelBankName.Name = "LabelBankName"
        Me.LabelBankName.Size = New System.Drawing.Size(44, 17)
        Me.LabelBankName.TabIndex = 828
        Me.LabelBankName.Text = "Bank:"
        '
        'LabelAuthorizationCode
        '
        Me.LabelAuthorizationCode.AutoSize = True
        Me.LabelAuthorizationCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAuthorizationCode.Location = New System.Drawing.Point(363, 13)
        Me.LabelAuthorizationCode.Name = "LabelAuthorizationCode"
        Me.LabelAuthorizationCode.Size = New System.Drawing.Size(45, 17)
        Me.LabelAuthorizationCode.TabIndex = 826
        Me.LabelAuthorizationCode.Text = "Code:"
        '
        'TextBoxAuthorizationCode
        '
        Me.TextBoxAuthorizationCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAuthorizationCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAuthorizationCode.Location = New System.Drawing.Point(408, 10)
        Me.TextBoxAuthorizationCode.Name = "TextBoxAuthorizationCode"
        Me.TextBoxAuthorizationCode.Size = New System.Drawing.Size(146, 21)
        Me.TextBoxAuthorizationCode.TabIndex = 825
        '
        'TextBoxBankCardPart4
        '
        Me.TextBoxBankCardPart4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBankCardPart4.Location = New System.Drawing.Point(305, 10)
        Me.TextBoxBankCardPart4.MaxLength = 4
        Me.TextBoxBankCardPart4.Name = "TextBoxBankCardPart4"
        Me.TextBoxBankCardPart4.Size = New System.Drawing.Size(45, 21)
        Me.TextBoxBankCardPart4.TabIndex = 824
        '
        'LabelCardPart3
        '
        Me.LabelCardPart3.AutoSize = True
        Me.LabelCardPart3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCardPart3.Location = New System.Drawing.Point(291, 13)
        Me.LabelCardPart3.Name = "LabelCardPart3"
        Me.LabelCardPart3.Size = New System.Drawing.Size(11, 15)
        Me.LabelCardPart3.TabIndex = 823
        Me.LabelCardPart3.Text = "-"
        '
        'TextBoxBankCardPart3
        '
        Me.TextBoxBankCardPart3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart3.Enabled = False
        Me.TextBoxBankCardPart3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBankCardPart3.Location = New System.Drawing.Point(246, 10)
        Me.TextBoxBankCardPart3.MaxLength = 4
        Me.TextBoxBankCardPart3.Name = "TextBoxBankCardPart3"
        Me.TextBoxBankCardPart3.Size = New System.Drawing.Size(45, 21)
        Me.TextBoxBankCardPart3.TabIndex = 822
        '
        'LabelCardPart2
        '
        Me.LabelCardPart2.AutoSize = True
        Me.LabelCardPart2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCardPart2.Location = New System.Drawing.Point(232, 13)
        Me.LabelCardPart2.Name = "LabelCardPart2"
        Me.LabelCardPart2.Size = New System.Drawing.Size(11, 15)
        Me.LabelCardPart2.TabIndex = 821
        Me.LabelCardPart2.Text = "-"
        '
        'TextBoxBankCardPart2
        '
        Me.TextBoxBankCardPart2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart2.Enabled = False
        Me.TextBoxBankCardPart2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBankCardPart2.Location = New System.Drawing.Point(185, 10)
        Me.TextBoxBankCardPart2.MaxLength = 4
        Me.TextBoxBankCardPart2.Name = "TextBoxBankCardPart2"
        Me.TextBoxBankCardPart2.Size = New System.Drawing.Size(45, 21)
        Me.TextBoxBankCardPart2.TabIndex = 820
        '
        'LabelCardPart1
        '
        Me.LabelCardPart1.AutoSize = True
        Me.LabelCardPart1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCardPart1.Location = New System.Drawing.Point(171, 13)
        Me.LabelCardPart1.Name = "LabelCardPart1"
        Me.LabelCardPart1.Size = New System.Drawing.Size(11, 15)
        Me.LabelCardPart1.TabIndex = 819
        Me.LabelCardPart1.Text = "-"
        '
        'LabelCardNo
        '
        Me.LabelCardNo.AutoSize = True
        Me.LabelCardNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCardNo.Location = New System.Drawing.Point(6, 13)
        Me.LabelCardNo.Name = "LabelCardNo"
        Me.LabelCardNo.Size = New System.Drawing.Size(68, 17)
        Me.LabelCardNo.TabIndex = 817
        Me.LabelCardNo.Text = "Card No.:"
        '
        'TextBoxBankCardPart1
        '
        Me.TextBoxBankCardPart1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBankCardPart1.Location = New System.Drawing.Point(118, 10)
        Me.TextBoxBankCardPart1.MaxLength = 4
        Me.TextBoxBankCardPart1.Name = "TextBoxBankCardPart1"
        Me.TextBoxBankCardPart1.Size = New System.Drawing.Size(45, 21)
        Me.TextBoxBankCardPart1.TabIndex = 818
        '
        'LabelCheckDetails
        '
        Me.LabelCheckDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCheckDetails.AutoSize = True
        Me.LabelCheckDetails.BackColor = System.Drawing.SystemColors.Control
        Me.LabelCheckDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCheckDetails.Location = New System.Drawing.Point(9, 457)
        Me.LabelCheckDetails.Name = "LabelCheckDetails"
        Me.LabelCheckDetails.Size = New System.Drawing.Size(109, 16)
        Me.LabelCheckDetails.TabIndex = 816
        Me.LabelCheckDetails.Text = "Payment Details:"
        Me.LabelCheckDetails.Visible = False
        '
        'TextBoxOtherPaymentDetails
        '
        Me.TextBoxOtherPaymentDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOtherPaymentDetails.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxOtherPaymentDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOtherPaymentDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOtherPaymentDetails.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxOtherPaymentDetails.Location = New System.Drawing.Point(121, 452)
        Me.TextBoxOtherPaymentDetails.Name = "TextBoxOtherPaymentDetails"
        Me.TextBoxOtherPaymentDetails.Size = New System.Drawing.Size(369, 26)
        Me.TextBoxOtherPaymentDetails.TabIndex = 815
        Me.TextBoxOtherPaymentDetails.Visible = False
        '
        'ComboBoxOtherPaymentMethod
        '
        Me.ComboBoxOtherPaymentMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxOtherPaymentMethod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxOtherPaymentMethod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxOtherPaymentMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOtherPaymentMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxOtherPaymentMethod.FormattingEnabled = True
        Me.ComboBoxOtherPaymentMethod.Location = New System.Drawing.Point(496, 453)
        Me.ComboBoxOtherPaymentMethod.Name = "ComboBoxOtherPaymentMethod"
        Me.ComboBoxOtherPaymentMethod.Size = New System.Drawing.Size(150, 24)
        Me.ComboBoxOtherPaymentMethod.Sorted = True
        Me.ComboBoxOtherPaymentMethod.TabIndex = 834
        '
        'TextBoxOtherPayment
        '
        Me.TextBoxOtherPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOtherPayment.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxOtherPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOtherPayment.Enabled = False
        Me.TextBoxOtherPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOtherPayment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxOtherPayment.Location = New System.Drawing.Point(651, 453)
        Me.TextBoxOtherPayment.Name = "TextBoxOtherPayment"
        Me.TextBoxOtherPayment.Size = New System.Drawing.Size(113, 24)
        Me.TextBoxOtherPayment.TabIndex = 833
        Me.TextBoxOtherPayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelUnselectAll
        '
        Me.LabelUnselectAll.AutoSize = True
        Me.LabelUnselectAll.BackColor = System.Drawing.SystemColors.Control
        Me.LabelUnselectAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnselectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelUnselectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnselectAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelUnselectAll.Location = New System.Drawing.Point(85, 91)
        Me.LabelUnselectAll.Name = "LabelUnselectAll"
        Me.LabelUnselectAll.Size = New System.Drawing.Size(81, 18)
        Me.LabelUnselectAll.TabIndex = 839
        Me.LabelUnselectAll.Text = "Unselect All"
        '
        'LabelSelectAl
        '
        Me.LabelSelectAl.AutoSize = True
        Me.LabelSelectAl.BackColor = System.Drawing.SystemColors.Control
        Me.LabelSelectAl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectAl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSelectAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectAl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSelectAl.Location = New System.Drawing.Point(15, 91)
        Me.LabelSelectAl.Name = "LabelSelectAl"
        Me.LabelSelectAl.Size = New System.Drawing.Size(66, 18)
        Me.LabelSelectAl.TabIndex = 838
        Me.LabelSelectAl.Text = "Select All"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Invoice"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sales Date"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle112.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle112
        Me.DataGridViewTextBoxColumn3.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Credit"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Payment Amount"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 120
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle113.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle113.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle113
        Me.DataGridViewTextBoxColumn9.HeaderText = "Entry On"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle114.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle114.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle114
        Me.DataGridViewTextBoxColumn10.HeaderText = "Entry On"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle115.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle115
        Me.DataGridViewTextBoxColumn11.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle116.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle116.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle116
        Me.DataGridViewTextBoxColumn12.HeaderText = "Entry On"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 150
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle117.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle117.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle117
        Me.DataGridViewTextBoxColumn13.HeaderText = "Entry On"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 150
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle118.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle118.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle118
        Me.DataGridViewTextBoxColumn14.HeaderText = "Entry On"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 150
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle119.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle119.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle119
        Me.DataGridViewTextBoxColumn15.HeaderText = "Entry On"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 150
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle120.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle120.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle120
        Me.DataGridViewTextBoxColumn16.HeaderText = "Entry On"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 150
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle121.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle121.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle121
        Me.DataGridViewTextBoxColumn17.HeaderText = "Entry On"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 150
        '
        'LabelBankBranch
        '
        Me.LabelBankBranch.AutoSize = True
        Me.LabelBankBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBankBranch.Location = New System.Drawing.Point(351, 37)
        Me.LabelBankBranch.Name = "LabelBankBranch"
        Me.LabelBankBranch.Size = New System.Drawing.Size(57, 17)
        Me.LabelBankBranch.TabIndex = 840
        Me.LabelBankBranch.Text = "Branch:"
        '
        'ComboBoxBankBranch
        '
        Me.ComboBoxBankBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBankBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBankBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBankBranch.FormattingEnabled = True
        Me.ComboBoxBankBranch.Location = New System.Drawing.Point(408, 33)
        Me.ComboBoxBankBranch.Name = "ComboBoxBankBranch"
        Me.ComboBoxBankBranch.Size = New System.Drawing.Size(146, 23)
        Me.ComboBoxBankBranch.Sorted = True
        Me.ComboBoxBankBranch.TabIndex = 841
        '
        'GroupBoxChequeDetails
        '
        Me.GroupBoxChequeDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardNo)
        Me.GroupBoxChequeDetails.Controls.Add(Me.ComboBoxBankBranch)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart1)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelBankBranch)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardPart1)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart2)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardPart2)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart3)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardPart3)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelChequeDate)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart4)
        Me.GroupBoxChequeDetails.Controls.Add(Me.DateTimePickerChequeDate)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxAuthorizationCode)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelChequeNo)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelAuthorizationCode)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxChequeNo)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelBankName)
        Me.GroupBoxChequeDetails.Controls.Add(Me.ComboBoxBank)
        Me.GroupBoxChequeDetails.Enabled = False
        Me.GroupBoxChequeDetails.Location = New System.Drawing.Point(4, 365)
        Me.GroupBoxChequeDetails.Name = "GroupBoxChequeDetails"
        Me.GroupBoxChequeDetails.Size = New System.Drawing.Size(558, 84)
        Me.GroupBoxChequeDetails.TabIndex = 842
        Me.GroupBoxChequeDetails.TabStop = False
        '
        'Airline_MailParcel_Payment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1193, 529)
        Me.Controls.Add(Me.GroupBoxChequeDetails)
        Me.Controls.Add(Me.LabelUnselectAll)
        Me.Controls.Add(Me.LabelSelectAl)
        Me.Controls.Add(Me.ComboBoxOtherPaymentMethod)
        Me.Controls.Add(Me.TextBoxOtherPayment)
        Me.Controls.Add(Me.LabelCheckDetails)
        Me.Controls.Add(Me.TextBoxOtherPaymentDetails)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxPaymentBy)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ComboboxCurrency)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DateTimePickerAdjustmentDate)
        Me.Controls.Add(Me.LabelAdjustmentDate)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.LabelReceiptNo)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Controls.Add(Me.TextBoxReceiptNo)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.ButtonPrintMoneyReceipt)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxCashPayment)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxParcelID)
        Me.Controls.Add(Me.LabelPayment)
        Me.Controls.Add(Me.LabelInvoices)
        Me.Controls.Add(Me.TextBoxCreditAmount)
        Me.Controls.Add(Me.LabelCreditAmount)
        Me.Controls.Add(Me.TextBoxPaidAmount)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.LabelTotalAmount)
        Me.Controls.Add(Me.TextBoxTotalAmount)
        Me.Controls.Add(Me.LabelPaidAmount)
        Me.Controls.Add(Me.LabelPaymentDetails)
        Me.Name = "Airline_MailParcel_Payment"
        Me.Text = "Airline_MailParcel_Payment"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxChequeDetails.ResumeLayout(False)
        Me.GroupBoxChequeDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
