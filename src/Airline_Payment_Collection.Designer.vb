Partial Class Airline_Payment_Collection
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ComboBoxReceiveFrom = New System.Windows.Forms.ComboBox()
        Me.LabelReceiveFrom = New System.Windows.Forms.Label()
        Me.ComboBoxReceiptSample = New System.Windows.Forms.ComboBox()
        Me.TextBoxCashPayment = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ButtonPrintMoneyReceipt = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ReceiptNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New AlnoLia.CalendarColumn()
        Me.ReceiveFromType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveFromID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Branch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PSSRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PNR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CashPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPaymentMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPaymentDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlightNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.DateTimePickerReceiveDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboboxCurrency = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxPaymentMethodDetails = New System.Windows.Forms.TextBox()
        Me.LabelChequeNo = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.TextBoxReceiptSampleID = New System.Windows.Forms.TextBox()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.LabelInvoiceNumber = New System.Windows.Forms.Label()
        Me.TextBoxPNR = New System.Windows.Forms.TextBox()
        Me.LabelPNR = New System.Windows.Forms.Label()
        Me.TextBoxFlightNo = New System.Windows.Forms.TextBox()
        Me.ButtonPaymentCollectionReport = New System.Windows.Forms.Button()
        Me.PictureBoxMoneyReceiptBarcode = New System.Windows.Forms.PictureBox()
        Me.TextBoxChequeNo = New System.Windows.Forms.TextBox()
        Me.LabelBankName = New System.Windows.Forms.Label()
        Me.ComboBoxBank = New System.Windows.Forms.ComboBox()
        Me.LabelChequeDate = New System.Windows.Forms.Label()
        Me.DateTimePickerChequeDate = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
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
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.GroupBoxChequeDetails = New System.Windows.Forms.GroupBox()
        Me.ComboBoxBankBranch = New System.Windows.Forms.ComboBox()
        Me.LabelBankBranch = New System.Windows.Forms.Label()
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
        Me.LabelDEST = New System.Windows.Forms.Label()
        Me.ComboBoxDEST = New System.Windows.Forms.ComboBox()
        Me.LabelORG = New System.Windows.Forms.Label()
        Me.ComboBoxORG = New System.Windows.Forms.ComboBox()
        Me.TextBoxExcessWeight = New System.Windows.Forms.TextBox()
        Me.LabelWeight = New System.Windows.Forms.Label()
        Me.LabelKG = New System.Windows.Forms.Label()
        Me.ButtonExcessBaggage = New System.Windows.Forms.Button()
        Me.TextBoxTicketNo = New System.Windows.Forms.TextBox()
        Me.LabelTicket = New System.Windows.Forms.Label()
        Me.TextBoxReceiveFromContact = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DateTimePickerFlightDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelflightDate = New System.Windows.Forms.Label()
        Me.ComboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBoxOtherPaymentMethod = New System.Windows.Forms.ComboBox()
        Me.TextBoxOtherPayment = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelTotalAmount = New System.Windows.Forms.Label()
        Me.LabelORGM = New System.Windows.Forms.Label()
        Me.LabelTicketM = New System.Windows.Forms.Label()
        Me.LabelFlightNumberM = New System.Windows.Forms.Label()
        Me.LabelFlightNumber = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LabelPNRM = New System.Windows.Forms.Label()
        Me.LabelDESTM = New System.Windows.Forms.Label()
        Me.LabelWeightM = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CheckBoxDisplayReport = New System.Windows.Forms.CheckBox()
        Me.LabelDueAmount = New System.Windows.Forms.Label()
        Me.LabelBill = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBoxCopies = New System.Windows.Forms.ComboBox()
        Me.LabelCopies = New System.Windows.Forms.Label()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.ButtonPrepareVoidRequest = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxFlightCon2 = New System.Windows.Forms.TextBox()
        Me.LabelFlightCon2 = New System.Windows.Forms.Label()
        Me.TextBoxFlightCon1 = New System.Windows.Forms.TextBox()
        Me.LabelFlightCon1 = New System.Windows.Forms.Label()
        Me.LabelID = New System.Windows.Forms.Label()
        Me.ComboboxReceiveFromType = New System.Windows.Forms.ComboBox()
        Me.LabelFlightCon1ORG = New System.Windows.Forms.Label()
        Me.ComboBoxFlightCon1ORG = New System.Windows.Forms.ComboBox()
        Me.LabelFlightCon1DEST = New System.Windows.Forms.Label()
        Me.ComboBoxFlightCon1DEST = New System.Windows.Forms.ComboBox()
        Me.LabelFlightCon2DEST = New System.Windows.Forms.Label()
        Me.ComboBoxFlightCon2DEST = New System.Windows.Forms.ComboBox()
        Me.LabelFlightCon2ORG = New System.Windows.Forms.Label()
        Me.ComboBoxFlightCon2ORG = New System.Windows.Forms.ComboBox()
        Me.LabelFlightBill = New System.Windows.Forms.Label()
        Me.LabelFlightDueAmount = New System.Windows.Forms.Label()
        Me.LabelFlightCon1Bill = New System.Windows.Forms.Label()
        Me.LabelFlightCon1DueAmount = New System.Windows.Forms.Label()
        Me.LabelFlightCon2Bill = New System.Windows.Forms.Label()
        Me.LabelFlightCon2DueAmount = New System.Windows.Forms.Label()
        Me.ButtonEBTinExcel = New System.Windows.Forms.Button()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMoneyReceiptBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxChequeDetails.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxReceiveFrom
        '
        Me.ComboBoxReceiveFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReceiveFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReceiveFrom.FormattingEnabled = True
        Me.ComboBoxReceiveFrom.Location = New System.Drawing.Point(219, 70)
        Me.ComboBoxReceiveFrom.Name = "ComboBoxReceiveFrom"
        Me.ComboBoxReceiveFrom.Size = New System.Drawing.Size(266, 21)
        Me.ComboBoxReceiveFrom.Sorted = True
        Me.ComboBoxReceiveFrom.TabIndex = 6
        '
        'LabelReceiveFrom
        '
        Me.LabelReceiveFrom.AutoSize = True
        Me.LabelReceiveFrom.Location = New System.Drawing.Point(12, 74)
        Me.LabelReceiveFrom.Name = "LabelReceiveFrom"
        Me.LabelReceiveFrom.Size = New System.Drawing.Size(77, 13)
        Me.LabelReceiveFrom.TabIndex = 295
        Me.LabelReceiveFrom.Text = "Agency Name:"
        '
        'ComboBoxReceiptSample
        '
        Me.ComboBoxReceiptSample.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReceiptSample.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReceiptSample.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReceiptSample.FormattingEnabled = True
        Me.ComboBoxReceiptSample.Items.AddRange(New Object() {"Agency Collection (Credit) - AC", "Agency Collection (Debit) - AD", "EBT Collection - EC", "Money Receipt - MR", "Others Collection - OC"})
        Me.ComboBoxReceiptSample.Location = New System.Drawing.Point(117, 8)
        Me.ComboBoxReceiptSample.Name = "ComboBoxReceiptSample"
        Me.ComboBoxReceiptSample.Size = New System.Drawing.Size(287, 21)
        Me.ComboBoxReceiptSample.Sorted = True
        Me.ComboBoxReceiptSample.TabIndex = 0
        '
        'TextBoxCashPayment
        '
        Me.TextBoxCashPayment.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxCashPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCashPayment.Location = New System.Drawing.Point(342, 295)
        Me.TextBoxCashPayment.Name = "TextBoxCashPayment"
        Me.TextBoxCashPayment.Size = New System.Drawing.Size(117, 20)
        Me.TextBoxCashPayment.TabIndex = 16
        Me.TextBoxCashPayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(262, 299)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 292
        Me.Label8.Text = "Cash Amount"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 291
        Me.Label2.Text = "Receipt Sample:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 324)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 290
        Me.Label1.Text = "Other Payment"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(757, 89)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(461, 2)
        Me.Label16.TabIndex = 288
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(833, 32)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(86, 22)
        Me.DateTimePickerDateTo.TabIndex = 284
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(758, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 16)
        Me.Label13.TabIndex = 283
        Me.Label13.Text = "Date To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(833, 6)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(86, 22)
        Me.DateTimePickerDateFrom.TabIndex = 282
        '
        'ButtonShow
        '
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(1032, 57)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(66, 28)
        Me.ButtonShow.TabIndex = 287
        Me.ButtonShow.Text = "&Show All"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(758, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 281
        Me.Label3.Text = "Date From"
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(3, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(160, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(760, 109)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(216, 24)
        Me.Label17.TabIndex = 280
        Me.Label17.Text = "Collections"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(1042, 89)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(169, 43)
        Me.GroupBoxSearch.TabIndex = 279
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label15.Location = New System.Drawing.Point(753, -1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 503)
        Me.Label15.TabIndex = 278
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(0, 499)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(754, 3)
        Me.Label14.TabIndex = 277
        '
        'ButtonPrintMoneyReceipt
        '
        Me.ButtonPrintMoneyReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintMoneyReceipt.Location = New System.Drawing.Point(667, 511)
        Me.ButtonPrintMoneyReceipt.Name = "ButtonPrintMoneyReceipt"
        Me.ButtonPrintMoneyReceipt.Size = New System.Drawing.Size(99, 24)
        Me.ButtonPrintMoneyReceipt.TabIndex = 275
        Me.ButtonPrintMoneyReceipt.Text = "&Payment Receipt"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReceiptNo, Me.ReceiveDate, Me.ReceiveFromType, Me.ReceiveFromID, Me.ReceiveFrom, Me.Branch, Me.PSSRefNo, Me.PNR, Me.Currency, Me.CashPayment, Me.OtherPayment, Me.OtherPaymentMethod, Me.EntryBy, Me.OtherPaymentDetails, Me.Note, Me.InvoiceNumber, Me.FlightNumber})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(760, 136)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(453, 366)
        Me.DataGridView1.TabIndex = 276
        '
        'ReceiptNo
        '
        Me.ReceiptNo.HeaderText = "Receipt No"
        Me.ReceiptNo.MinimumWidth = 6
        Me.ReceiptNo.Name = "ReceiptNo"
        Me.ReceiptNo.ReadOnly = True
        '
        'ReceiveDate
        '
        Me.ReceiveDate.HeaderText = "Receive Date"
        Me.ReceiveDate.MinimumWidth = 6
        Me.ReceiveDate.Name = "ReceiveDate"
        Me.ReceiveDate.ReadOnly = True
        Me.ReceiveDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReceiveDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ReceiveFromType
        '
        Me.ReceiveFromType.HeaderText = "Type"
        Me.ReceiveFromType.MinimumWidth = 6
        Me.ReceiveFromType.Name = "ReceiveFromType"
        Me.ReceiveFromType.ReadOnly = True
        Me.ReceiveFromType.Width = 60
        '
        'ReceiveFromID
        '
        Me.ReceiveFromID.HeaderText = "ID"
        Me.ReceiveFromID.Name = "ReceiveFromID"
        Me.ReceiveFromID.ReadOnly = True
        '
        'ReceiveFrom
        '
        Me.ReceiveFrom.HeaderText = "Name"
        Me.ReceiveFrom.MinimumWidth = 6
        Me.ReceiveFrom.Name = "ReceiveFrom"
        Me.ReceiveFrom.ReadOnly = True
        Me.ReceiveFrom.Width = 200
        '
        'Branch
        '
        Me.Branch.HeaderText = "Branch"
        Me.Branch.Name = "Branch"
        Me.Branch.ReadOnly = True
        '
        'PSSRefNo
        '
        Me.PSSRefNo.HeaderText = "PSSRefNo"
        Me.PSSRefNo.Name = "PSSRefNo"
        Me.PSSRefNo.ReadOnly = True
        '
        'PNR
        '
        Me.PNR.HeaderText = "PNR"
        Me.PNR.MinimumWidth = 6
        Me.PNR.Name = "PNR"
        Me.PNR.ReadOnly = True
        Me.PNR.Visible = False
        Me.PNR.Width = 125
        '
        'Currency
        '
        Me.Currency.HeaderText = "Currency"
        Me.Currency.MinimumWidth = 6
        Me.Currency.Name = "Currency"
        Me.Currency.ReadOnly = True
        Me.Currency.Width = 60
        '
        'CashPayment
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CashPayment.DefaultCellStyle = DataGridViewCellStyle5
        Me.CashPayment.HeaderText = "Cash Amount"
        Me.CashPayment.MinimumWidth = 6
        Me.CashPayment.Name = "CashPayment"
        Me.CashPayment.ReadOnly = True
        Me.CashPayment.Width = 80
        '
        'OtherPayment
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OtherPayment.DefaultCellStyle = DataGridViewCellStyle6
        Me.OtherPayment.HeaderText = "Other Amount"
        Me.OtherPayment.MinimumWidth = 6
        Me.OtherPayment.Name = "OtherPayment"
        Me.OtherPayment.ReadOnly = True
        '
        'OtherPaymentMethod
        '
        Me.OtherPaymentMethod.HeaderText = "Payment Method"
        Me.OtherPaymentMethod.MinimumWidth = 6
        Me.OtherPaymentMethod.Name = "OtherPaymentMethod"
        Me.OtherPaymentMethod.ReadOnly = True
        Me.OtherPaymentMethod.Width = 125
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "EntryBy"
        Me.EntryBy.MinimumWidth = 6
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'OtherPaymentDetails
        '
        Me.OtherPaymentDetails.HeaderText = "Details"
        Me.OtherPaymentDetails.MinimumWidth = 6
        Me.OtherPaymentDetails.Name = "OtherPaymentDetails"
        Me.OtherPaymentDetails.ReadOnly = True
        Me.OtherPaymentDetails.Width = 125
        '
        'Note
        '
        Me.Note.HeaderText = "Note"
        Me.Note.MinimumWidth = 6
        Me.Note.Name = "Note"
        Me.Note.ReadOnly = True
        Me.Note.Width = 125
        '
        'InvoiceNumber
        '
        Me.InvoiceNumber.HeaderText = "Invoice Number"
        Me.InvoiceNumber.MinimumWidth = 6
        Me.InvoiceNumber.Name = "InvoiceNumber"
        Me.InvoiceNumber.ReadOnly = True
        Me.InvoiceNumber.Width = 125
        '
        'FlightNumber
        '
        Me.FlightNumber.HeaderText = "Flight Number"
        Me.FlightNumber.MinimumWidth = 6
        Me.FlightNumber.Name = "FlightNumber"
        Me.FlightNumber.ReadOnly = True
        Me.FlightNumber.Visible = False
        Me.FlightNumber.Width = 125
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(482, 509)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 29)
        Me.btnSave.TabIndex = 28
        Me.btnSave.Text = "&Save"
        '
        'DateTimePickerReceiveDate
        '
        Me.DateTimePickerReceiveDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerReceiveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerReceiveDate.Location = New System.Drawing.Point(117, 38)
        Me.DateTimePickerReceiveDate.Name = "DateTimePickerReceiveDate"
        Me.DateTimePickerReceiveDate.Size = New System.Drawing.Size(88, 22)
        Me.DateTimePickerReceiveDate.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 300
        Me.Label5.Text = "Receive Date:"
        '
        'ComboboxCurrency
        '
        Me.ComboboxCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboboxCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboboxCurrency.FormattingEnabled = True
        Me.ComboboxCurrency.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        Me.ComboboxCurrency.Location = New System.Drawing.Point(117, 295)
        Me.ComboboxCurrency.Name = "ComboboxCurrency"
        Me.ComboboxCurrency.Size = New System.Drawing.Size(120, 21)
        Me.ComboboxCurrency.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 299)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 302
        Me.Label4.Text = "Currency:"
        '
        'TextBoxPaymentMethodDetails
        '
        Me.TextBoxPaymentMethodDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPaymentMethodDetails.Location = New System.Drawing.Point(116, 439)
        Me.TextBoxPaymentMethodDetails.Name = "TextBoxPaymentMethodDetails"
        Me.TextBoxPaymentMethodDetails.Size = New System.Drawing.Size(539, 20)
        Me.TextBoxPaymentMethodDetails.TabIndex = 26
        '
        'LabelChequeNo
        '
        Me.LabelChequeNo.AutoSize = True
        Me.LabelChequeNo.Location = New System.Drawing.Point(2, 66)
        Me.LabelChequeNo.Name = "LabelChequeNo"
        Me.LabelChequeNo.Size = New System.Drawing.Size(80, 13)
        Me.LabelChequeNo.TabIndex = 304
        Me.LabelChequeNo.Text = "Cheque/ID No:"
        Me.LabelChequeNo.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 471)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 306
        Me.Label7.Text = "Note"
        '
        'TextBoxNote
        '
        Me.TextBoxNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxNote.Location = New System.Drawing.Point(116, 463)
        Me.TextBoxNote.Multiline = True
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.TextBoxNote.Size = New System.Drawing.Size(539, 32)
        Me.TextBoxNote.TabIndex = 27
        '
        'TextBoxReceiptSampleID
        '
        Me.TextBoxReceiptSampleID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiptSampleID.Enabled = False
        Me.TextBoxReceiptSampleID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReceiptSampleID.Location = New System.Drawing.Point(409, 8)
        Me.TextBoxReceiptSampleID.Name = "TextBoxReceiptSampleID"
        Me.TextBoxReceiptSampleID.Size = New System.Drawing.Size(42, 21)
        Me.TextBoxReceiptSampleID.TabIndex = 307
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(117, 122)
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(187, 20)
        Me.TextBoxInvoiceNumber.TabIndex = 8
        '
        'LabelInvoiceNumber
        '
        Me.LabelInvoiceNumber.AutoSize = True
        Me.LabelInvoiceNumber.Location = New System.Drawing.Point(12, 126)
        Me.LabelInvoiceNumber.Name = "LabelInvoiceNumber"
        Me.LabelInvoiceNumber.Size = New System.Drawing.Size(82, 13)
        Me.LabelInvoiceNumber.TabIndex = 308
        Me.LabelInvoiceNumber.Text = "Invoice Number"
        '
        'TextBoxPNR
        '
        Me.TextBoxPNR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPNR.Location = New System.Drawing.Point(261, 172)
        Me.TextBoxPNR.Name = "TextBoxPNR"
        Me.TextBoxPNR.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxPNR.TabIndex = 10
        '
        'LabelPNR
        '
        Me.LabelPNR.AutoSize = True
        Me.LabelPNR.Location = New System.Drawing.Point(212, 176)
        Me.LabelPNR.Name = "LabelPNR"
        Me.LabelPNR.Size = New System.Drawing.Size(30, 13)
        Me.LabelPNR.TabIndex = 310
        Me.LabelPNR.Text = "PNR"
        '
        'TextBoxFlightNo
        '
        Me.TextBoxFlightNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFlightNo.Location = New System.Drawing.Point(116, 196)
        Me.TextBoxFlightNo.Name = "TextBoxFlightNo"
        Me.TextBoxFlightNo.Size = New System.Drawing.Size(89, 20)
        Me.TextBoxFlightNo.TabIndex = 11
        '
        'ButtonPaymentCollectionReport
        '
        Me.ButtonPaymentCollectionReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ButtonPaymentCollectionReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPaymentCollectionReport.Location = New System.Drawing.Point(888, 57)
        Me.ButtonPaymentCollectionReport.Name = "ButtonPaymentCollectionReport"
        Me.ButtonPaymentCollectionReport.Size = New System.Drawing.Size(144, 28)
        Me.ButtonPaymentCollectionReport.TabIndex = 314
        Me.ButtonPaymentCollectionReport.Text = "&User Wise Payment Report"
        '
        'PictureBoxMoneyReceiptBarcode
        '
        Me.PictureBoxMoneyReceiptBarcode.BackColor = System.Drawing.Color.Lavender
        Me.PictureBoxMoneyReceiptBarcode.Location = New System.Drawing.Point(562, 7)
        Me.PictureBoxMoneyReceiptBarcode.Name = "PictureBoxMoneyReceiptBarcode"
        Me.PictureBoxMoneyReceiptBarcode.Size = New System.Drawing.Size(177, 22)
        Me.PictureBoxMoneyReceiptBarcode.TabIndex = 315
        Me.PictureBoxMoneyReceiptBarcode.TabStop = False
        Me.PictureBoxMoneyReceiptBarcode.Visible = False
        '
        'TextBoxChequeNo
        '
        Me.TextBoxChequeNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChequeNo.Location = New System.Drawing.Point(88, 63)
        Me.TextBoxChequeNo.Name = "TextBoxChequeNo"
        Me.TextBoxChequeNo.Size = New System.Drawing.Size(268, 20)
        Me.TextBoxChequeNo.TabIndex = 24
        Me.TextBoxChequeNo.Visible = False
        '
        'LabelBankName
        '
        Me.LabelBankName.AutoSize = True
        Me.LabelBankName.Location = New System.Drawing.Point(2, 42)
        Me.LabelBankName.Name = "LabelBankName"
        Me.LabelBankName.Size = New System.Drawing.Size(66, 13)
        Me.LabelBankName.TabIndex = 318
        Me.LabelBankName.Text = "Bank Name:"
        Me.LabelBankName.Visible = False
        '
        'ComboBoxBank
        '
        Me.ComboBoxBank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBank.FormattingEnabled = True
        Me.ComboBoxBank.Location = New System.Drawing.Point(88, 38)
        Me.ComboBoxBank.Name = "ComboBoxBank"
        Me.ComboBoxBank.Size = New System.Drawing.Size(268, 21)
        Me.ComboBoxBank.Sorted = True
        Me.ComboBoxBank.TabIndex = 23
        '
        'LabelChequeDate
        '
        Me.LabelChequeDate.AutoSize = True
        Me.LabelChequeDate.Location = New System.Drawing.Point(362, 67)
        Me.LabelChequeDate.Name = "LabelChequeDate"
        Me.LabelChequeDate.Size = New System.Drawing.Size(33, 13)
        Me.LabelChequeDate.TabIndex = 320
        Me.LabelChequeDate.Text = "Date:"
        Me.LabelChequeDate.Visible = False
        '
        'DateTimePickerChequeDate
        '
        Me.DateTimePickerChequeDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerChequeDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerChequeDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerChequeDate.Location = New System.Drawing.Point(404, 62)
        Me.DateTimePickerChequeDate.Name = "DateTimePickerChequeDate"
        Me.DateTimePickerChequeDate.Size = New System.Drawing.Size(125, 22)
        Me.DateTimePickerChequeDate.TabIndex = 25
        Me.DateTimePickerChequeDate.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Member ID"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Receive Date"
        Me.CalendarColumn1.MinimumWidth = 6
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "MembershipOf"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "PaymentFor"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Payment Method"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Details"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Invoice Number"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "PNR"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Flight Number"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 441)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 321
        Me.Label11.Text = "Payment Details"
        '
        'TextBoxCode
        '
        Me.TextBoxCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(512, 70)
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(61, 21)
        Me.TextBoxCode.TabIndex = 1
        Me.TextBoxCode.Visible = False
        '
        'GroupBoxChequeDetails
        '
        Me.GroupBoxChequeDetails.Controls.Add(Me.ComboBoxBankBranch)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelBankBranch)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelAuthorizationCode)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxAuthorizationCode)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart4)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardPart3)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart3)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardPart2)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart2)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardPart1)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardNo)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart1)
        Me.GroupBoxChequeDetails.Controls.Add(Me.ComboBoxBank)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelChequeNo)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxChequeNo)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelChequeDate)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelBankName)
        Me.GroupBoxChequeDetails.Controls.Add(Me.DateTimePickerChequeDate)
        Me.GroupBoxChequeDetails.Enabled = False
        Me.GroupBoxChequeDetails.Location = New System.Drawing.Point(116, 342)
        Me.GroupBoxChequeDetails.Name = "GroupBoxChequeDetails"
        Me.GroupBoxChequeDetails.Size = New System.Drawing.Size(539, 92)
        Me.GroupBoxChequeDetails.TabIndex = 323
        Me.GroupBoxChequeDetails.TabStop = False
        '
        'ComboBoxBankBranch
        '
        Me.ComboBoxBankBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBankBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBankBranch.FormattingEnabled = True
        Me.ComboBoxBankBranch.Location = New System.Drawing.Point(404, 38)
        Me.ComboBoxBankBranch.Name = "ComboBoxBankBranch"
        Me.ComboBoxBankBranch.Size = New System.Drawing.Size(125, 21)
        Me.ComboBoxBankBranch.Sorted = True
        Me.ComboBoxBankBranch.TabIndex = 812
        '
        'LabelBankBranch
        '
        Me.LabelBankBranch.AutoSize = True
        Me.LabelBankBranch.Location = New System.Drawing.Point(362, 41)
        Me.LabelBankBranch.Name = "LabelBankBranch"
        Me.LabelBankBranch.Size = New System.Drawing.Size(44, 13)
        Me.LabelBankBranch.TabIndex = 811
        Me.LabelBankBranch.Text = "Branch:"
        '
        'LabelAuthorizationCode
        '
        Me.LabelAuthorizationCode.AutoSize = True
        Me.LabelAuthorizationCode.Location = New System.Drawing.Point(394, 18)
        Me.LabelAuthorizationCode.Name = "LabelAuthorizationCode"
        Me.LabelAuthorizationCode.Size = New System.Drawing.Size(55, 13)
        Me.LabelAuthorizationCode.TabIndex = 810
        Me.LabelAuthorizationCode.Text = "Code No.:"
        '
        'TextBoxAuthorizationCode
        '
        Me.TextBoxAuthorizationCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAuthorizationCode.Location = New System.Drawing.Point(451, 14)
        Me.TextBoxAuthorizationCode.Name = "TextBoxAuthorizationCode"
        Me.TextBoxAuthorizationCode.Size = New System.Drawing.Size(78, 20)
        Me.TextBoxAuthorizationCode.TabIndex = 22
        '
        'TextBoxBankCardPart4
        '
        Me.TextBoxBankCardPart4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart4.Location = New System.Drawing.Point(267, 14)
        Me.TextBoxBankCardPart4.MaxLength = 4
        Me.TextBoxBankCardPart4.Name = "TextBoxBankCardPart4"
        Me.TextBoxBankCardPart4.Size = New System.Drawing.Size(42, 20)
        Me.TextBoxBankCardPart4.TabIndex = 21
        '
        'LabelCardPart3
        '
        Me.LabelCardPart3.AutoSize = True
        Me.LabelCardPart3.Location = New System.Drawing.Point(250, 18)
        Me.LabelCardPart3.Name = "LabelCardPart3"
        Me.LabelCardPart3.Size = New System.Drawing.Size(10, 13)
        Me.LabelCardPart3.TabIndex = 327
        Me.LabelCardPart3.Text = "-"
        '
        'TextBoxBankCardPart3
        '
        Me.TextBoxBankCardPart3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart3.Enabled = False
        Me.TextBoxBankCardPart3.Location = New System.Drawing.Point(205, 14)
        Me.TextBoxBankCardPart3.MaxLength = 4
        Me.TextBoxBankCardPart3.Name = "TextBoxBankCardPart3"
        Me.TextBoxBankCardPart3.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxBankCardPart3.TabIndex = 326
        '
        'LabelCardPart2
        '
        Me.LabelCardPart2.AutoSize = True
        Me.LabelCardPart2.Location = New System.Drawing.Point(191, 18)
        Me.LabelCardPart2.Name = "LabelCardPart2"
        Me.LabelCardPart2.Size = New System.Drawing.Size(10, 13)
        Me.LabelCardPart2.TabIndex = 325
        Me.LabelCardPart2.Text = "-"
        '
        'TextBoxBankCardPart2
        '
        Me.TextBoxBankCardPart2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart2.Enabled = False
        Me.TextBoxBankCardPart2.Location = New System.Drawing.Point(147, 14)
        Me.TextBoxBankCardPart2.MaxLength = 4
        Me.TextBoxBankCardPart2.Name = "TextBoxBankCardPart2"
        Me.TextBoxBankCardPart2.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxBankCardPart2.TabIndex = 324
        '
        'LabelCardPart1
        '
        Me.LabelCardPart1.AutoSize = True
        Me.LabelCardPart1.Location = New System.Drawing.Point(131, 18)
        Me.LabelCardPart1.Name = "LabelCardPart1"
        Me.LabelCardPart1.Size = New System.Drawing.Size(10, 13)
        Me.LabelCardPart1.TabIndex = 323
        Me.LabelCardPart1.Text = "-"
        '
        'LabelCardNo
        '
        Me.LabelCardNo.AutoSize = True
        Me.LabelCardNo.Location = New System.Drawing.Point(2, 17)
        Me.LabelCardNo.Name = "LabelCardNo"
        Me.LabelCardNo.Size = New System.Drawing.Size(72, 13)
        Me.LabelCardNo.TabIndex = 321
        Me.LabelCardNo.Text = "Card Number:"
        '
        'TextBoxBankCardPart1
        '
        Me.TextBoxBankCardPart1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart1.Location = New System.Drawing.Point(88, 14)
        Me.TextBoxBankCardPart1.MaxLength = 4
        Me.TextBoxBankCardPart1.Name = "TextBoxBankCardPart1"
        Me.TextBoxBankCardPart1.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxBankCardPart1.TabIndex = 20
        '
        'LabelDEST
        '
        Me.LabelDEST.AutoSize = True
        Me.LabelDEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelDEST.Location = New System.Drawing.Point(394, 200)
        Me.LabelDEST.Name = "LabelDEST"
        Me.LabelDEST.Size = New System.Drawing.Size(36, 13)
        Me.LabelDEST.TabIndex = 436
        Me.LabelDEST.Text = "DEST"
        '
        'ComboBoxDEST
        '
        Me.ComboBoxDEST.FormattingEnabled = True
        Me.ComboBoxDEST.Location = New System.Drawing.Point(446, 196)
        Me.ComboBoxDEST.Name = "ComboBoxDEST"
        Me.ComboBoxDEST.Size = New System.Drawing.Size(84, 21)
        Me.ComboBoxDEST.TabIndex = 14
        '
        'LabelORG
        '
        Me.LabelORG.AutoSize = True
        Me.LabelORG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelORG.Location = New System.Drawing.Point(212, 200)
        Me.LabelORG.Name = "LabelORG"
        Me.LabelORG.Size = New System.Drawing.Size(31, 13)
        Me.LabelORG.TabIndex = 434
        Me.LabelORG.Text = "ORG"
        '
        'ComboBoxORG
        '
        Me.ComboBoxORG.FormattingEnabled = True
        Me.ComboBoxORG.Location = New System.Drawing.Point(261, 196)
        Me.ComboBoxORG.Name = "ComboBoxORG"
        Me.ComboBoxORG.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxORG.TabIndex = 13
        '
        'TextBoxExcessWeight
        '
        Me.TextBoxExcessWeight.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxExcessWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExcessWeight.Location = New System.Drawing.Point(116, 269)
        Me.TextBoxExcessWeight.Name = "TextBoxExcessWeight"
        Me.TextBoxExcessWeight.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxExcessWeight.TabIndex = 15
        '
        'LabelWeight
        '
        Me.LabelWeight.AutoSize = True
        Me.LabelWeight.Location = New System.Drawing.Point(12, 273)
        Me.LabelWeight.Name = "LabelWeight"
        Me.LabelWeight.Size = New System.Drawing.Size(41, 13)
        Me.LabelWeight.TabIndex = 438
        Me.LabelWeight.Text = "Weight"
        '
        'LabelKG
        '
        Me.LabelKG.AutoSize = True
        Me.LabelKG.Location = New System.Drawing.Point(262, 273)
        Me.LabelKG.Name = "LabelKG"
        Me.LabelKG.Size = New System.Drawing.Size(23, 13)
        Me.LabelKG.TabIndex = 439
        Me.LabelKG.Text = "Kg."
        '
        'ButtonExcessBaggage
        '
        Me.ButtonExcessBaggage.Location = New System.Drawing.Point(756, 57)
        Me.ButtonExcessBaggage.Name = "ButtonExcessBaggage"
        Me.ButtonExcessBaggage.Size = New System.Drawing.Size(132, 28)
        Me.ButtonExcessBaggage.TabIndex = 440
        Me.ButtonExcessBaggage.Text = "&Excess Baggage Report"
        '
        'TextBoxTicketNo
        '
        Me.TextBoxTicketNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTicketNo.Location = New System.Drawing.Point(117, 146)
        Me.TextBoxTicketNo.Name = "TextBoxTicketNo"
        Me.TextBoxTicketNo.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxTicketNo.TabIndex = 9
        '
        'LabelTicket
        '
        Me.LabelTicket.AutoSize = True
        Me.LabelTicket.Location = New System.Drawing.Point(12, 150)
        Me.LabelTicket.Name = "LabelTicket"
        Me.LabelTicket.Size = New System.Drawing.Size(77, 13)
        Me.LabelTicket.TabIndex = 445
        Me.LabelTicket.Text = "Ticket Number"
        '
        'TextBoxReceiveFromContact
        '
        Me.TextBoxReceiveFromContact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiveFromContact.Location = New System.Drawing.Point(117, 98)
        Me.TextBoxReceiveFromContact.Multiline = True
        Me.TextBoxReceiveFromContact.Name = "TextBoxReceiveFromContact"
        Me.TextBoxReceiveFromContact.Size = New System.Drawing.Size(187, 20)
        Me.TextBoxReceiveFromContact.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 102)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 447
        Me.Label19.Text = "Contact"
        '
        'DateTimePickerFlightDate
        '
        Me.DateTimePickerFlightDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerFlightDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerFlightDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFlightDate.Location = New System.Drawing.Point(116, 171)
        Me.DateTimePickerFlightDate.Name = "DateTimePickerFlightDate"
        Me.DateTimePickerFlightDate.Size = New System.Drawing.Size(89, 22)
        Me.DateTimePickerFlightDate.TabIndex = 12
        '
        'LabelflightDate
        '
        Me.LabelflightDate.AutoSize = True
        Me.LabelflightDate.Location = New System.Drawing.Point(12, 176)
        Me.LabelflightDate.Name = "LabelflightDate"
        Me.LabelflightDate.Size = New System.Drawing.Size(33, 13)
        Me.LabelflightDate.TabIndex = 450
        Me.LabelflightDate.Text = "Date:"
        '
        'ComboBoxBranch
        '
        Me.ComboBoxBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBranch.Enabled = False
        Me.ComboBoxBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxBranch.FormattingEnabled = True
        Me.ComboBoxBranch.Location = New System.Drawing.Point(51, 10)
        Me.ComboBoxBranch.Name = "ComboBoxBranch"
        Me.ComboBoxBranch.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxBranch.Sorted = True
        Me.ComboBoxBranch.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label21.Location = New System.Drawing.Point(180, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 783
        Me.Label21.Text = "Location"
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.Enabled = False
        Me.ComboBoxLocation.FormattingEnabled = True
        Me.ComboBoxLocation.Location = New System.Drawing.Point(235, 10)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(292, 21)
        Me.ComboBoxLocation.TabIndex = 5
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(1, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 13)
        Me.Label22.TabIndex = 782
        Me.Label22.Text = "Branch:"
        '
        'ComboBoxOtherPaymentMethod
        '
        Me.ComboBoxOtherPaymentMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOtherPaymentMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxOtherPaymentMethod.FormattingEnabled = True
        Me.ComboBoxOtherPaymentMethod.Location = New System.Drawing.Point(117, 320)
        Me.ComboBoxOtherPaymentMethod.Name = "ComboBoxOtherPaymentMethod"
        Me.ComboBoxOtherPaymentMethod.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxOtherPaymentMethod.TabIndex = 18
        '
        'TextBoxOtherPayment
        '
        Me.TextBoxOtherPayment.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxOtherPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOtherPayment.Enabled = False
        Me.TextBoxOtherPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxOtherPayment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxOtherPayment.Location = New System.Drawing.Point(342, 320)
        Me.TextBoxOtherPayment.Name = "TextBoxOtherPayment"
        Me.TextBoxOtherPayment.Size = New System.Drawing.Size(117, 20)
        Me.TextBoxOtherPayment.TabIndex = 19
        Me.TextBoxOtherPayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(262, 324)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(43, 13)
        Me.Label23.TabIndex = 794
        Me.Label23.Text = "Amount"
        '
        'LabelTotalAmount
        '
        Me.LabelTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTotalAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalAmount.Location = New System.Drawing.Point(572, 319)
        Me.LabelTotalAmount.Name = "LabelTotalAmount"
        Me.LabelTotalAmount.Size = New System.Drawing.Size(83, 23)
        Me.LabelTotalAmount.TabIndex = 795
        Me.LabelTotalAmount.Text = "0"
        Me.LabelTotalAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelORGM
        '
        Me.LabelORGM.AutoSize = True
        Me.LabelORGM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelORGM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelORGM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelORGM.Location = New System.Drawing.Point(245, 198)
        Me.LabelORGM.Name = "LabelORGM"
        Me.LabelORGM.Size = New System.Drawing.Size(14, 16)
        Me.LabelORGM.TabIndex = 819
        Me.LabelORGM.Text = "*"
        '
        'LabelTicketM
        '
        Me.LabelTicketM.AutoSize = True
        Me.LabelTicketM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelTicketM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTicketM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelTicketM.Location = New System.Drawing.Point(98, 149)
        Me.LabelTicketM.Name = "LabelTicketM"
        Me.LabelTicketM.Size = New System.Drawing.Size(14, 16)
        Me.LabelTicketM.TabIndex = 820
        Me.LabelTicketM.Text = "*"
        '
        'LabelFlightNumberM
        '
        Me.LabelFlightNumberM.AutoSize = True
        Me.LabelFlightNumberM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightNumberM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightNumberM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelFlightNumberM.Location = New System.Drawing.Point(98, 198)
        Me.LabelFlightNumberM.Name = "LabelFlightNumberM"
        Me.LabelFlightNumberM.Size = New System.Drawing.Size(14, 16)
        Me.LabelFlightNumberM.TabIndex = 827
        Me.LabelFlightNumberM.Text = "*"
        '
        'LabelFlightNumber
        '
        Me.LabelFlightNumber.AutoSize = True
        Me.LabelFlightNumber.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightNumber.Location = New System.Drawing.Point(12, 200)
        Me.LabelFlightNumber.Name = "LabelFlightNumber"
        Me.LabelFlightNumber.Size = New System.Drawing.Size(32, 13)
        Me.LabelFlightNumber.TabIndex = 826
        Me.LabelFlightNumber.Text = "Flight"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(98, 72)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 16)
        Me.Label31.TabIndex = 829
        Me.Label31.Text = "*"
        '
        'LabelPNRM
        '
        Me.LabelPNRM.AutoSize = True
        Me.LabelPNRM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelPNRM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPNRM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelPNRM.Location = New System.Drawing.Point(245, 174)
        Me.LabelPNRM.Name = "LabelPNRM"
        Me.LabelPNRM.Size = New System.Drawing.Size(14, 16)
        Me.LabelPNRM.TabIndex = 830
        Me.LabelPNRM.Text = "*"
        '
        'LabelDESTM
        '
        Me.LabelDESTM.AutoSize = True
        Me.LabelDESTM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelDESTM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDESTM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelDESTM.Location = New System.Drawing.Point(429, 198)
        Me.LabelDESTM.Name = "LabelDESTM"
        Me.LabelDESTM.Size = New System.Drawing.Size(14, 16)
        Me.LabelDESTM.TabIndex = 831
        Me.LabelDESTM.Text = "*"
        '
        'LabelWeightM
        '
        Me.LabelWeightM.AutoSize = True
        Me.LabelWeightM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelWeightM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWeightM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelWeightM.Location = New System.Drawing.Point(98, 271)
        Me.LabelWeightM.Name = "LabelWeightM"
        Me.LabelWeightM.Size = New System.Drawing.Size(14, 16)
        Me.LabelWeightM.TabIndex = 832
        Me.LabelWeightM.Text = "*"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(98, 297)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 16)
        Me.Label36.TabIndex = 833
        Me.Label36.Text = "*"
        '
        'CheckBoxDisplayReport
        '
        Me.CheckBoxDisplayReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDisplayReport.AutoSize = True
        Me.CheckBoxDisplayReport.Location = New System.Drawing.Point(573, 515)
        Me.CheckBoxDisplayReport.Name = "CheckBoxDisplayReport"
        Me.CheckBoxDisplayReport.Size = New System.Drawing.Size(88, 17)
        Me.CheckBoxDisplayReport.TabIndex = 834
        Me.CheckBoxDisplayReport.Text = "Show Report"
        Me.CheckBoxDisplayReport.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxDisplayReport.UseVisualStyleBackColor = True
        '
        'LabelDueAmount
        '
        Me.LabelDueAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDueAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDueAmount.Location = New System.Drawing.Point(572, 294)
        Me.LabelDueAmount.Name = "LabelDueAmount"
        Me.LabelDueAmount.Size = New System.Drawing.Size(83, 23)
        Me.LabelDueAmount.TabIndex = 835
        Me.LabelDueAmount.Text = "0"
        Me.LabelDueAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelBill
        '
        Me.LabelBill.AutoSize = True
        Me.LabelBill.Location = New System.Drawing.Point(510, 299)
        Me.LabelBill.Name = "LabelBill"
        Me.LabelBill.Size = New System.Drawing.Size(50, 13)
        Me.LabelBill.TabIndex = 836
        Me.LabelBill.Text = "Total Bill:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(509, 324)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(51, 13)
        Me.Label37.TabIndex = 837
        Me.Label37.Text = "Payment:"
        '
        'ComboBoxCopies
        '
        Me.ComboBoxCopies.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxCopies.BackColor = System.Drawing.Color.White
        Me.ComboBoxCopies.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxCopies.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCopies.FormattingEnabled = True
        Me.ComboBoxCopies.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBoxCopies.Location = New System.Drawing.Point(424, 511)
        Me.ComboBoxCopies.Name = "ComboBoxCopies"
        Me.ComboBoxCopies.Size = New System.Drawing.Size(45, 24)
        Me.ComboBoxCopies.TabIndex = 838
        Me.ComboBoxCopies.Text = "1"
        '
        'LabelCopies
        '
        Me.LabelCopies.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCopies.AutoSize = True
        Me.LabelCopies.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopies.Location = New System.Drawing.Point(383, 517)
        Me.LabelCopies.Name = "LabelCopies"
        Me.LabelCopies.Size = New System.Drawing.Size(39, 13)
        Me.LabelCopies.TabIndex = 839
        Me.LabelCopies.Text = "Copies"
        '
        'ButtonClearForm
        '
        Me.ButtonClearForm.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonClearForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClearForm.Location = New System.Drawing.Point(457, 6)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Size = New System.Drawing.Size(93, 25)
        Me.ButtonClearForm.TabIndex = 840
        Me.ButtonClearForm.Text = "Clear Form"
        Me.ButtonClearForm.UseVisualStyleBackColor = False
        '
        'ButtonPrepareVoidRequest
        '
        Me.ButtonPrepareVoidRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrepareVoidRequest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonPrepareVoidRequest.Location = New System.Drawing.Point(1073, 5)
        Me.ButtonPrepareVoidRequest.Name = "ButtonPrepareVoidRequest"
        Me.ButtonPrepareVoidRequest.Size = New System.Drawing.Size(144, 24)
        Me.ButtonPrepareVoidRequest.TabIndex = 841
        Me.ButtonPrepareVoidRequest.Text = "Prepare Void Request"
        Me.ButtonPrepareVoidRequest.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(223, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 16)
        Me.Label12.TabIndex = 842
        Me.Label12.Text = "*"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBoxLocation)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.ComboBoxBranch)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(214, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(530, 36)
        Me.GroupBox1.TabIndex = 843
        Me.GroupBox1.TabStop = False
        '
        'TextBoxFlightCon2
        '
        Me.TextBoxFlightCon2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFlightCon2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFlightCon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFlightCon2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxFlightCon2.Location = New System.Drawing.Point(116, 244)
        Me.TextBoxFlightCon2.Name = "TextBoxFlightCon2"
        Me.TextBoxFlightCon2.Size = New System.Drawing.Size(89, 20)
        Me.TextBoxFlightCon2.TabIndex = 870
        '
        'LabelFlightCon2
        '
        Me.LabelFlightCon2.AutoSize = True
        Me.LabelFlightCon2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightCon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightCon2.Location = New System.Drawing.Point(12, 248)
        Me.LabelFlightCon2.Name = "LabelFlightCon2"
        Me.LabelFlightCon2.Size = New System.Drawing.Size(69, 13)
        Me.LabelFlightCon2.TabIndex = 871
        Me.LabelFlightCon2.Text = "Flight Con. 2 "
        '
        'TextBoxFlightCon1
        '
        Me.TextBoxFlightCon1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFlightCon1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFlightCon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFlightCon1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxFlightCon1.Location = New System.Drawing.Point(116, 220)
        Me.TextBoxFlightCon1.Name = "TextBoxFlightCon1"
        Me.TextBoxFlightCon1.Size = New System.Drawing.Size(89, 20)
        Me.TextBoxFlightCon1.TabIndex = 867
        '
        'LabelFlightCon1
        '
        Me.LabelFlightCon1.AutoSize = True
        Me.LabelFlightCon1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightCon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightCon1.Location = New System.Drawing.Point(12, 224)
        Me.LabelFlightCon1.Name = "LabelFlightCon1"
        Me.LabelFlightCon1.Size = New System.Drawing.Size(66, 13)
        Me.LabelFlightCon1.TabIndex = 868
        Me.LabelFlightCon1.Text = "Flight Con. 1"
        '
        'LabelID
        '
        Me.LabelID.AutoSize = True
        Me.LabelID.BackColor = System.Drawing.SystemColors.Control
        Me.LabelID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID.Location = New System.Drawing.Point(487, 74)
        Me.LabelID.Name = "LabelID"
        Me.LabelID.Size = New System.Drawing.Size(21, 13)
        Me.LabelID.TabIndex = 874
        Me.LabelID.Text = "ID:"
        Me.LabelID.Visible = False
        '
        'ComboboxReceiveFromType
        '
        Me.ComboboxReceiveFromType.AccessibleDescription = ""
        Me.ComboboxReceiveFromType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboboxReceiveFromType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboboxReceiveFromType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboboxReceiveFromType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboboxReceiveFromType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboboxReceiveFromType.FormattingEnabled = True
        Me.ComboboxReceiveFromType.Items.AddRange(New Object() {"Corporate", "Other", "Travel Agency"})
        Me.ComboboxReceiveFromType.Location = New System.Drawing.Point(117, 70)
        Me.ComboboxReceiveFromType.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboboxReceiveFromType.Name = "ComboboxReceiveFromType"
        Me.ComboboxReceiveFromType.Size = New System.Drawing.Size(99, 21)
        Me.ComboboxReceiveFromType.Sorted = True
        Me.ComboboxReceiveFromType.TabIndex = 875
        '
        'LabelFlightCon1ORG
        '
        Me.LabelFlightCon1ORG.AutoSize = True
        Me.LabelFlightCon1ORG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelFlightCon1ORG.Location = New System.Drawing.Point(212, 224)
        Me.LabelFlightCon1ORG.Name = "LabelFlightCon1ORG"
        Me.LabelFlightCon1ORG.Size = New System.Drawing.Size(31, 13)
        Me.LabelFlightCon1ORG.TabIndex = 877
        Me.LabelFlightCon1ORG.Text = "ORG"
        '
        'ComboBoxFlightCon1ORG
        '
        Me.ComboBoxFlightCon1ORG.FormattingEnabled = True
        Me.ComboBoxFlightCon1ORG.Location = New System.Drawing.Point(261, 220)
        Me.ComboBoxFlightCon1ORG.Name = "ComboBoxFlightCon1ORG"
        Me.ComboBoxFlightCon1ORG.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxFlightCon1ORG.TabIndex = 876
        '
        'LabelFlightCon1DEST
        '
        Me.LabelFlightCon1DEST.AutoSize = True
        Me.LabelFlightCon1DEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelFlightCon1DEST.Location = New System.Drawing.Point(394, 224)
        Me.LabelFlightCon1DEST.Name = "LabelFlightCon1DEST"
        Me.LabelFlightCon1DEST.Size = New System.Drawing.Size(36, 13)
        Me.LabelFlightCon1DEST.TabIndex = 879
        Me.LabelFlightCon1DEST.Text = "DEST"
        '
        'ComboBoxFlightCon1DEST
        '
        Me.ComboBoxFlightCon1DEST.FormattingEnabled = True
        Me.ComboBoxFlightCon1DEST.Location = New System.Drawing.Point(446, 220)
        Me.ComboBoxFlightCon1DEST.Name = "ComboBoxFlightCon1DEST"
        Me.ComboBoxFlightCon1DEST.Size = New System.Drawing.Size(84, 21)
        Me.ComboBoxFlightCon1DEST.TabIndex = 878
        '
        'LabelFlightCon2DEST
        '
        Me.LabelFlightCon2DEST.AutoSize = True
        Me.LabelFlightCon2DEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelFlightCon2DEST.Location = New System.Drawing.Point(394, 248)
        Me.LabelFlightCon2DEST.Name = "LabelFlightCon2DEST"
        Me.LabelFlightCon2DEST.Size = New System.Drawing.Size(36, 13)
        Me.LabelFlightCon2DEST.TabIndex = 883
        Me.LabelFlightCon2DEST.Text = "DEST"
        '
        'ComboBoxFlightCon2DEST
        '
        Me.ComboBoxFlightCon2DEST.FormattingEnabled = True
        Me.ComboBoxFlightCon2DEST.Location = New System.Drawing.Point(446, 244)
        Me.ComboBoxFlightCon2DEST.Name = "ComboBoxFlightCon2DEST"
        Me.ComboBoxFlightCon2DEST.Size = New System.Drawing.Size(84, 21)
        Me.ComboBoxFlightCon2DEST.TabIndex = 882
        '
        'LabelFlightCon2ORG
        '
        Me.LabelFlightCon2ORG.AutoSize = True
        Me.LabelFlightCon2ORG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelFlightCon2ORG.Location = New System.Drawing.Point(212, 248)
        Me.LabelFlightCon2ORG.Name = "LabelFlightCon2ORG"
        Me.LabelFlightCon2ORG.Size = New System.Drawing.Size(31, 13)
        Me.LabelFlightCon2ORG.TabIndex = 881
        Me.LabelFlightCon2ORG.Text = "ORG"
        '
        'ComboBoxFlightCon2ORG
        '
        Me.ComboBoxFlightCon2ORG.FormattingEnabled = True
        Me.ComboBoxFlightCon2ORG.Location = New System.Drawing.Point(261, 244)
        Me.ComboBoxFlightCon2ORG.Name = "ComboBoxFlightCon2ORG"
        Me.ComboBoxFlightCon2ORG.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxFlightCon2ORG.TabIndex = 880
        '
        'LabelFlightBill
        '
        Me.LabelFlightBill.AutoSize = True
        Me.LabelFlightBill.Location = New System.Drawing.Point(537, 200)
        Me.LabelFlightBill.Name = "LabelFlightBill"
        Me.LabelFlightBill.Size = New System.Drawing.Size(23, 13)
        Me.LabelFlightBill.TabIndex = 885
        Me.LabelFlightBill.Text = "Bill:"
        '
        'LabelFlightDueAmount
        '
        Me.LabelFlightDueAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFlightDueAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightDueAmount.Location = New System.Drawing.Point(572, 195)
        Me.LabelFlightDueAmount.Name = "LabelFlightDueAmount"
        Me.LabelFlightDueAmount.Size = New System.Drawing.Size(83, 23)
        Me.LabelFlightDueAmount.TabIndex = 884
        Me.LabelFlightDueAmount.Text = "0"
        Me.LabelFlightDueAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelFlightCon1Bill
        '
        Me.LabelFlightCon1Bill.AutoSize = True
        Me.LabelFlightCon1Bill.Location = New System.Drawing.Point(537, 224)
        Me.LabelFlightCon1Bill.Name = "LabelFlightCon1Bill"
        Me.LabelFlightCon1Bill.Size = New System.Drawing.Size(23, 13)
        Me.LabelFlightCon1Bill.TabIndex = 887
        Me.LabelFlightCon1Bill.Text = "Bill:"
        '
        'LabelFlightCon1DueAmount
        '
        Me.LabelFlightCon1DueAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFlightCon1DueAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightCon1DueAmount.Location = New System.Drawing.Point(572, 219)
        Me.LabelFlightCon1DueAmount.Name = "LabelFlightCon1DueAmount"
        Me.LabelFlightCon1DueAmount.Size = New System.Drawing.Size(83, 23)
        Me.LabelFlightCon1DueAmount.TabIndex = 886
        Me.LabelFlightCon1DueAmount.Text = "0"
        Me.LabelFlightCon1DueAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelFlightCon2Bill
        '
        Me.LabelFlightCon2Bill.AutoSize = True
        Me.LabelFlightCon2Bill.Location = New System.Drawing.Point(537, 248)
        Me.LabelFlightCon2Bill.Name = "LabelFlightCon2Bill"
        Me.LabelFlightCon2Bill.Size = New System.Drawing.Size(23, 13)
        Me.LabelFlightCon2Bill.TabIndex = 889
        Me.LabelFlightCon2Bill.Text = "Bill:"
        '
        'LabelFlightCon2DueAmount
        '
        Me.LabelFlightCon2DueAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFlightCon2DueAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightCon2DueAmount.Location = New System.Drawing.Point(572, 243)
        Me.LabelFlightCon2DueAmount.Name = "LabelFlightCon2DueAmount"
        Me.LabelFlightCon2DueAmount.Size = New System.Drawing.Size(83, 23)
        Me.LabelFlightCon2DueAmount.TabIndex = 888
        Me.LabelFlightCon2DueAmount.Text = "0"
        Me.LabelFlightCon2DueAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonEBTinExcel
        '
        Me.ButtonEBTinExcel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonEBTinExcel.Location = New System.Drawing.Point(1102, 56)
        Me.ButtonEBTinExcel.Name = "ButtonEBTinExcel"
        Me.ButtonEBTinExcel.Size = New System.Drawing.Size(113, 28)
        Me.ButtonEBTinExcel.TabIndex = 896
        Me.ButtonEBTinExcel.Text = "EBT Report In Excel"
        Me.ButtonEBTinExcel.UseVisualStyleBackColor = False
        '
        'Airline_Payment_Collection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1220, 544)
        Me.Controls.Add(Me.ButtonEBTinExcel)
        Me.Controls.Add(Me.LabelFlightCon2Bill)
        Me.Controls.Add(Me.LabelFlightCon2DueAmount)
        Me.Controls.Add(Me.LabelFlightCon1Bill)
        Me.Controls.Add(Me.LabelFlightCon1DueAmount)
        Me.Controls.Add(Me.LabelFlightBill)
        Me.Controls.Add(Me.LabelFlightDueAmount)
        Me.Controls.Add(Me.LabelFlightCon2DEST)
        Me.Controls.Add(Me.ComboBoxFlightCon2DEST)
        Me.Controls.Add(Me.LabelFlightCon2ORG)
        Me.Controls.Add(Me.ComboBoxFlightCon2ORG)
        Me.Controls.Add(Me.LabelFlightCon1DEST)
        Me.Controls.Add(Me.ComboBoxFlightCon1DEST)
        Me.Controls.Add(Me.LabelFlightCon1ORG)
        Me.Controls.Add(Me.ComboBoxFlightCon1ORG)
        Me.Controls.Add(Me.ComboboxReceiveFromType)
        Me.Controls.Add(Me.LabelID)
        Me.Controls.Add(Me.TextBoxFlightCon2)
        Me.Controls.Add(Me.TextBoxFlightCon1)
        Me.Controls.Add(Me.LabelFlightCon1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonPrepareVoidRequest)
        Me.Controls.Add(Me.ButtonClearForm)
        Me.Controls.Add(Me.ComboBoxCopies)
        Me.Controls.Add(Me.LabelCopies)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.LabelBill)
        Me.Controls.Add(Me.LabelDueAmount)
        Me.Controls.Add(Me.CheckBoxDisplayReport)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.LabelWeightM)
        Me.Controls.Add(Me.LabelDESTM)
        Me.Controls.Add(Me.LabelPNRM)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.LabelFlightNumberM)
        Me.Controls.Add(Me.LabelFlightNumber)
        Me.Controls.Add(Me.LabelTicketM)
        Me.Controls.Add(Me.LabelORGM)
        Me.Controls.Add(Me.LabelTotalAmount)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.ComboBoxOtherPaymentMethod)
        Me.Controls.Add(Me.TextBoxOtherPayment)
        Me.Controls.Add(Me.LabelflightDate)
        Me.Controls.Add(Me.DateTimePickerFlightDate)
        Me.Controls.Add(Me.TextBoxReceiveFromContact)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBoxTicketNo)
        Me.Controls.Add(Me.LabelTicket)
        Me.Controls.Add(Me.ButtonExcessBaggage)
        Me.Controls.Add(Me.LabelKG)
        Me.Controls.Add(Me.LabelWeight)
        Me.Controls.Add(Me.TextBoxExcessWeight)
        Me.Controls.Add(Me.LabelDEST)
        Me.Controls.Add(Me.ComboBoxDEST)
        Me.Controls.Add(Me.LabelORG)
        Me.Controls.Add(Me.ComboBoxORG)
        Me.Controls.Add(Me.GroupBoxChequeDetails)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PictureBoxMoneyReceiptBarcode)
        Me.Controls.Add(Me.ButtonPaymentCollectionReport)
        Me.Controls.Add(Me.TextBoxFlightNo)
        Me.Controls.Add(Me.TextBoxPNR)
        Me.Controls.Add(Me.LabelPNR)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.LabelInvoiceNumber)
        Me.Controls.Add(Me.TextBoxReceiptSampleID)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxNote)
        Me.Controls.Add(Me.TextBoxPaymentMethodDetails)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboboxCurrency)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DateTimePickerReceiveDate)
        Me.Controls.Add(Me.ComboBoxReceiveFrom)
        Me.Controls.Add(Me.LabelReceiveFrom)
        Me.Controls.Add(Me.ComboBoxReceiptSample)
        Me.Controls.Add(Me.TextBoxCashPayment)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ButtonPrintMoneyReceipt)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.LabelFlightCon2)
        Me.Name = "Airline_Payment_Collection"
        Me.Text = "Airline_Payment_Collection"
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMoneyReceiptBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxChequeDetails.ResumeLayout(False)
        Me.GroupBoxChequeDetails.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
