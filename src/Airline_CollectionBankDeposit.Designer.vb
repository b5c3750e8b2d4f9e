Partial Class Airline_CollectionBankDeposit
    Inherits System.Windows.Forms.Form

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
        Me.ButtonPrepareVoidRequest = New System.Windows.Forms.Button()
        Me.LabelDepositAmount = New System.Windows.Forms.Label()
        Me.ComboBoxDepositBankName = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPaymentMethod = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCurrency = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBoxCollectionType = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DateTimePickerTo = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DateTimePickerFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SelectID = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CollectionID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionDate = New AlnoLia.CalendarColumn()
        Me.CollectionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreviousDepositAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionByDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionByDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionFromDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionFromDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxCollectionBy = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateTimePickerDepositDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxDepositByDesignation = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxDepositByDepartment = New System.Windows.Forms.TextBox()
        Me.TextBoxDepositBy = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxDepositRefNo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxDepositAmount = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.TextBoxDepositByName = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.LabelUnselectAll = New System.Windows.Forms.Label()
        Me.LabelSelectAl = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonShowCollectionReport = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonReportOnDepositType = New System.Windows.Forms.Button()
        Me.ComboBoxDepositType = New System.Windows.Forms.ComboBox()
        Me.ButtonShowCollectionRecords = New System.Windows.Forms.Button()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DepositID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositDate = New AlnoLia.CalendarColumn()
        Me.DepositType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvPaymentMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Branch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositBankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositBankAccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositByDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositByDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.StatusUpdateBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusUpdateFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusUpdateOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankReconciliationStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankReconciliationBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxDepositBankAccount = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxDepositMethod = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxMoneyReceiptBarcode = New System.Windows.Forms.PictureBox()
        Me.ButtonCreditVoucher = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxID = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBoxMoneyReceiptBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonPrepareVoidRequest
        '
        Me.ButtonPrepareVoidRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrepareVoidRequest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonPrepareVoidRequest.Location = New System.Drawing.Point(200, 83)
        Me.ButtonPrepareVoidRequest.Name = "ButtonPrepareVoidRequest"
        Me.ButtonPrepareVoidRequest.Size = New System.Drawing.Size(188, 27)
        Me.ButtonPrepareVoidRequest.TabIndex = 938
        Me.ButtonPrepareVoidRequest.Text = "Prepare Void Request"
        Me.ButtonPrepareVoidRequest.UseVisualStyleBackColor = False
        '
        'LabelDepositAmount
        '
        Me.LabelDepositAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelDepositAmount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelDepositAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDepositAmount.ForeColor = System.Drawing.Color.Navy
        Me.LabelDepositAmount.Location = New System.Drawing.Point(309, 349)
        Me.LabelDepositAmount.Name = "LabelDepositAmount"
        Me.LabelDepositAmount.Size = New System.Drawing.Size(454, 18)
        Me.LabelDepositAmount.TabIndex = 936
        Me.LabelDepositAmount.Text = "Deposit Amount"
        Me.LabelDepositAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxDepositBankName
        '
        Me.ComboBoxDepositBankName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDepositBankName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepositBankName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepositBankName.FormattingEnabled = True
        Me.ComboBoxDepositBankName.Location = New System.Drawing.Point(391, 372)
        Me.ComboBoxDepositBankName.Name = "ComboBoxDepositBankName"
        Me.ComboBoxDepositBankName.Size = New System.Drawing.Size(279, 21)
        Me.ComboBoxDepositBankName.Sorted = True
        Me.ComboBoxDepositBankName.TabIndex = 935
        '
        'ComboBoxPaymentMethod
        '
        Me.ComboBoxPaymentMethod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPaymentMethod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPaymentMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPaymentMethod.FormattingEnabled = True
        Me.ComboBoxPaymentMethod.Items.AddRange(New Object() {"ALL", "Bank Card", "Cash", "Cheque", "MFS"})
        Me.ComboBoxPaymentMethod.Location = New System.Drawing.Point(575, 65)
        Me.ComboBoxPaymentMethod.Name = "ComboBoxPaymentMethod"
        Me.ComboBoxPaymentMethod.Size = New System.Drawing.Size(129, 21)
        Me.ComboBoxPaymentMethod.Sorted = True
        Me.ComboBoxPaymentMethod.TabIndex = 934
        '
        'ComboBoxCurrency
        '
        Me.ComboBoxCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCurrency.FormattingEnabled = True
        Me.ComboBoxCurrency.Items.AddRange(New Object() {"ALL", "BDT", "INR", "USD"})
        Me.ComboBoxCurrency.Location = New System.Drawing.Point(473, 65)
        Me.ComboBoxCurrency.Name = "ComboBoxCurrency"
        Me.ComboBoxCurrency.Size = New System.Drawing.Size(97, 21)
        Me.ComboBoxCurrency.Sorted = True
        Me.ComboBoxCurrency.TabIndex = 933
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Orange
        Me.Label22.Location = New System.Drawing.Point(416, 69)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 13)
        Me.Label22.TabIndex = 932
        Me.Label22.Text = "Currency:"
        '
        'ComboBoxCollectionType
        '
        Me.ComboBoxCollectionType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCollectionType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCollectionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCollectionType.FormattingEnabled = True
        Me.ComboBoxCollectionType.Items.AddRange(New Object() {"EBT", "IC", "MP", "MPG", "MR"})
        Me.ComboBoxCollectionType.Location = New System.Drawing.Point(297, 65)
        Me.ComboBoxCollectionType.Name = "ComboBoxCollectionType"
        Me.ComboBoxCollectionType.Size = New System.Drawing.Size(114, 21)
        Me.ComboBoxCollectionType.Sorted = True
        Me.ComboBoxCollectionType.TabIndex = 931
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Orange
        Me.Label21.Location = New System.Drawing.Point(215, 69)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 13)
        Me.Label21.TabIndex = 930
        Me.Label21.Text = "Collection Type:"
        '
        'DateTimePickerTo
        '
        Me.DateTimePickerTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTo.Location = New System.Drawing.Point(110, 64)
        Me.DateTimePickerTo.Name = "DateTimePickerTo"
        Me.DateTimePickerTo.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerTo.TabIndex = 927
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Orange
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(6, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 16)
        Me.Label15.TabIndex = 929
        Me.Label15.Text = "Collection To"
        '
        'DateTimePickerFrom
        '
        Me.DateTimePickerFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFrom.Location = New System.Drawing.Point(110, 38)
        Me.DateTimePickerFrom.Name = "DateTimePickerFrom"
        Me.DateTimePickerFrom.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerFrom.TabIndex = 926
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Orange
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(6, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 16)
        Me.Label20.TabIndex = 928
        Me.Label20.Text = "Collection From"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonSave.Location = New System.Drawing.Point(545, 457)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(215, 39)
        Me.ButtonSave.TabIndex = 918
        Me.ButtonSave.Text = "Save Bank Deposit"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectID, Me.CollectionID, Me.CollectionDate, Me.CollectionType, Me.Currency, Me.PaymentMethod, Me.CollectionAmount, Me.CollectionBy, Me.PreviousDepositAmount, Me.DepositAmount, Me.CollectionByDesignation, Me.CollectionByDepartment, Me.CollectionFrom, Me.CollectionFromDesignation, Me.CollectionFromDepartment})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(12, 115)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(750, 203)
        Me.DataGridView1.TabIndex = 900
        '
        'SelectID
        '
        Me.SelectID.HeaderText = "Select"
        Me.SelectID.Name = "SelectID"
        Me.SelectID.Width = 40
        '
        'CollectionID
        '
        Me.CollectionID.HeaderText = "ID"
        Me.CollectionID.Name = "CollectionID"
        Me.CollectionID.ReadOnly = True
        Me.CollectionID.Width = 70
        '
        'CollectionDate
        '
        Me.CollectionDate.HeaderText = "Date"
        Me.CollectionDate.Name = "CollectionDate"
        Me.CollectionDate.ReadOnly = True
        Me.CollectionDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CollectionDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CollectionDate.Width = 80
        '
        'CollectionType
        '
        Me.CollectionType.HeaderText = "Type"
        Me.CollectionType.Name = "CollectionType"
        Me.CollectionType.ReadOnly = True
        Me.CollectionType.Width = 70
        '
        'Currency
        '
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        Me.Currency.ReadOnly = True
        Me.Currency.Width = 60
        '
        'PaymentMethod
        '
        Me.PaymentMethod.HeaderText = "Method"
        Me.PaymentMethod.Name = "PaymentMethod"
        Me.PaymentMethod.ReadOnly = True
        Me.PaymentMethod.Width = 70
        '
        'CollectionAmount
        '
        Me.CollectionAmount.HeaderText = "Collection"
        Me.CollectionAmount.Name = "CollectionAmount"
        Me.CollectionAmount.ReadOnly = True
        Me.CollectionAmount.Width = 80
        '
        'CollectionBy
        '
        Me.CollectionBy.HeaderText = "Collection By"
        Me.CollectionBy.Name = "CollectionBy"
        Me.CollectionBy.ReadOnly = True
        Me.CollectionBy.Width = 150
        '
        'PreviousDepositAmount
        '
        Me.PreviousDepositAmount.HeaderText = "Pre. Deposit"
        Me.PreviousDepositAmount.Name = "PreviousDepositAmount"
        Me.PreviousDepositAmount.Width = 80
        '
        'DepositAmount
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DepositAmount.DefaultCellStyle = DataGridViewCellStyle3
        Me.DepositAmount.HeaderText = "Deposit"
        Me.DepositAmount.Name = "DepositAmount"
        '
        'CollectionByDesignation
        '
        Me.CollectionByDesignation.HeaderText = "Designation"
        Me.CollectionByDesignation.Name = "CollectionByDesignation"
        '
        'CollectionByDepartment
        '
        Me.CollectionByDepartment.HeaderText = "Department"
        Me.CollectionByDepartment.Name = "CollectionByDepartment"
        '
        'CollectionFrom
        '
        Me.CollectionFrom.HeaderText = "Collection From"
        Me.CollectionFrom.Name = "CollectionFrom"
        Me.CollectionFrom.ReadOnly = True
        Me.CollectionFrom.Visible = False
        Me.CollectionFrom.Width = 150
        '
        'CollectionFromDesignation
        '
        Me.CollectionFromDesignation.HeaderText = "Designation"
        Me.CollectionFromDesignation.Name = "CollectionFromDesignation"
        Me.CollectionFromDesignation.Visible = False
        '
        'CollectionFromDepartment
        '
        Me.CollectionFromDepartment.HeaderText = "Department"
        Me.CollectionFromDepartment.Name = "CollectionFromDepartment"
        Me.CollectionFromDepartment.Visible = False
        '
        'ComboBoxCollectionBy
        '
        Me.ComboBoxCollectionBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCollectionBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCollectionBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCollectionBy.FormattingEnabled = True
        Me.ComboBoxCollectionBy.Location = New System.Drawing.Point(297, 39)
        Me.ComboBoxCollectionBy.Name = "ComboBoxCollectionBy"
        Me.ComboBoxCollectionBy.Size = New System.Drawing.Size(408, 21)
        Me.ComboBoxCollectionBy.Sorted = True
        Me.ComboBoxCollectionBy.TabIndex = 899
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Orange
        Me.Label8.Location = New System.Drawing.Point(215, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 898
        Me.Label8.Text = "Collection By:"
        '
        'DateTimePickerDepositDate
        '
        Me.DateTimePickerDepositDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDepositDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDepositDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDepositDate.Location = New System.Drawing.Point(391, 325)
        Me.DateTimePickerDepositDate.Name = "DateTimePickerDepositDate"
        Me.DateTimePickerDepositDate.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePickerDepositDate.TabIndex = 896
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Orange
        Me.Label3.Location = New System.Drawing.Point(309, 326)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 897
        Me.Label3.Text = "Deposit Date:"
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label41.Location = New System.Drawing.Point(3, 448)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(765, 3)
        Me.Label41.TabIndex = 920
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.Location = New System.Drawing.Point(767, 1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 501)
        Me.Label16.TabIndex = 919
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Orange
        Me.Label12.Location = New System.Drawing.Point(309, 377)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 916
        Me.Label12.Text = "Bank Name:"
        '
        'TextBoxDepositByDesignation
        '
        Me.TextBoxDepositByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDepositByDesignation.Enabled = False
        Me.TextBoxDepositByDesignation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDepositByDesignation.Location = New System.Drawing.Point(88, 396)
        Me.TextBoxDepositByDesignation.MaxLength = 50
        Me.TextBoxDepositByDesignation.Name = "TextBoxDepositByDesignation"
        Me.TextBoxDepositByDesignation.ReadOnly = True
        Me.TextBoxDepositByDesignation.Size = New System.Drawing.Size(212, 20)
        Me.TextBoxDepositByDesignation.TabIndex = 915
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Orange
        Me.Label13.Location = New System.Drawing.Point(309, 420)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 914
        Me.Label13.Text = "Ref. No.:"
        '
        'TextBoxDepositByDepartment
        '
        Me.TextBoxDepositByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDepositByDepartment.Enabled = False
        Me.TextBoxDepositByDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDepositByDepartment.Location = New System.Drawing.Point(88, 418)
        Me.TextBoxDepositByDepartment.MaxLength = 50
        Me.TextBoxDepositByDepartment.Name = "TextBoxDepositByDepartment"
        Me.TextBoxDepositByDepartment.ReadOnly = True
        Me.TextBoxDepositByDepartment.Size = New System.Drawing.Size(212, 20)
        Me.TextBoxDepositByDepartment.TabIndex = 913
        '
        'TextBoxDepositBy
        '
        Me.TextBoxDepositBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDepositBy.Enabled = False
        Me.TextBoxDepositBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDepositBy.Location = New System.Drawing.Point(88, 373)
        Me.TextBoxDepositBy.MaxLength = 50
        Me.TextBoxDepositBy.Name = "TextBoxDepositBy"
        Me.TextBoxDepositBy.ReadOnly = True
        Me.TextBoxDepositBy.Size = New System.Drawing.Size(54, 20)
        Me.TextBoxDepositBy.TabIndex = 911
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Orange
        Me.Label9.Location = New System.Drawing.Point(19, 376)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 910
        Me.Label9.Text = "Deposit By:"
        '
        'TextBoxDepositRefNo
        '
        Me.TextBoxDepositRefNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDepositRefNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDepositRefNo.Location = New System.Drawing.Point(391, 418)
        Me.TextBoxDepositRefNo.MaxLength = 50
        Me.TextBoxDepositRefNo.Name = "TextBoxDepositRefNo"
        Me.TextBoxDepositRefNo.Size = New System.Drawing.Size(204, 20)
        Me.TextBoxDepositRefNo.TabIndex = 909
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Orange
        Me.Label10.Location = New System.Drawing.Point(19, 398)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 908
        Me.Label10.Text = "Designation:"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Orange
        Me.Label11.Location = New System.Drawing.Point(19, 420)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 906
        Me.Label11.Text = "Department:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Orange
        Me.Label7.Location = New System.Drawing.Point(19, 330)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 904
        Me.Label7.Text = "Remarks:"
        '
        'TextBoxDepositAmount
        '
        Me.TextBoxDepositAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDepositAmount.Enabled = False
        Me.TextBoxDepositAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDepositAmount.Location = New System.Drawing.Point(642, 325)
        Me.TextBoxDepositAmount.Name = "TextBoxDepositAmount"
        Me.TextBoxDepositAmount.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxDepositAmount.TabIndex = 903
        Me.TextBoxDepositAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Orange
        Me.Label6.Location = New System.Drawing.Point(603, 329)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 902
        Me.Label6.Text = "Total:"
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.Location = New System.Drawing.Point(88, 324)
        Me.TextBoxRemarks.MaxLength = 30
        Me.TextBoxRemarks.Multiline = True
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(212, 44)
        Me.TextBoxRemarks.TabIndex = 905
        '
        'TextBoxDepositByName
        '
        Me.TextBoxDepositByName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDepositByName.Enabled = False
        Me.TextBoxDepositByName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDepositByName.Location = New System.Drawing.Point(143, 373)
        Me.TextBoxDepositByName.MaxLength = 50
        Me.TextBoxDepositByName.Name = "TextBoxDepositByName"
        Me.TextBoxDepositByName.ReadOnly = True
        Me.TextBoxDepositByName.Size = New System.Drawing.Size(157, 20)
        Me.TextBoxDepositByName.TabIndex = 937
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "TotalAmount"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'ButtonShow
        '
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(708, 39)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(56, 47)
        Me.ButtonShow.TabIndex = 925
        Me.ButtonShow.Text = "Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'LabelUnselectAll
        '
        Me.LabelUnselectAll.AutoSize = True
        Me.LabelUnselectAll.BackColor = System.Drawing.Color.Orange
        Me.LabelUnselectAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelUnselectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelUnselectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnselectAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelUnselectAll.Location = New System.Drawing.Point(123, 94)
        Me.LabelUnselectAll.Name = "LabelUnselectAll"
        Me.LabelUnselectAll.Size = New System.Drawing.Size(80, 18)
        Me.LabelUnselectAll.TabIndex = 924
        Me.LabelUnselectAll.Text = "Unselect All"
        '
        'LabelSelectAl
        '
        Me.LabelSelectAl.AutoSize = True
        Me.LabelSelectAl.BackColor = System.Drawing.Color.Orange
        Me.LabelSelectAl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSelectAl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelSelectAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectAl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSelectAl.Location = New System.Drawing.Point(53, 94)
        Me.LabelSelectAl.Name = "LabelSelectAl"
        Me.LabelSelectAl.Size = New System.Drawing.Size(65, 18)
        Me.LabelSelectAl.TabIndex = 923
        Me.LabelSelectAl.Text = "Select All"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "NetBill"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'ButtonShowCollectionReport
        '
        Me.ButtonShowCollectionReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowCollectionReport.Location = New System.Drawing.Point(319, 13)
        Me.ButtonShowCollectionReport.Name = "ButtonShowCollectionReport"
        Me.ButtonShowCollectionReport.Size = New System.Drawing.Size(60, 50)
        Me.ButtonShowCollectionReport.TabIndex = 279
        Me.ButtonShowCollectionReport.Text = "Details Report"
        Me.ButtonShowCollectionReport.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Controls.Add(Me.ButtonReportOnDepositType)
        Me.GroupBox1.Controls.Add(Me.ComboBoxDepositType)
        Me.GroupBox1.Controls.Add(Me.ButtonShowCollectionReport)
        Me.GroupBox1.Controls.Add(Me.ButtonShowCollectionRecords)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(382, 74)
        Me.GroupBox1.TabIndex = 922
        Me.GroupBox1.TabStop = False
        '
        'ButtonReportOnDepositType
        '
        Me.ButtonReportOnDepositType.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonReportOnDepositType.Location = New System.Drawing.Point(188, 36)
        Me.ButtonReportOnDepositType.Name = "ButtonReportOnDepositType"
        Me.ButtonReportOnDepositType.Size = New System.Drawing.Size(131, 27)
        Me.ButtonReportOnDepositType.TabIndex = 936
        Me.ButtonReportOnDepositType.Text = "Report On Deposit Type"
        Me.ButtonReportOnDepositType.UseVisualStyleBackColor = True
        '
        'ComboBoxDepositType
        '
        Me.ComboBoxDepositType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepositType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepositType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDepositType.FormattingEnabled = True
        Me.ComboBoxDepositType.Items.AddRange(New Object() {"ALL", "Bank Card", "Cash", "Cheque", "MFS"})
        Me.ComboBoxDepositType.Location = New System.Drawing.Point(189, 14)
        Me.ComboBoxDepositType.Name = "ComboBoxDepositType"
        Me.ComboBoxDepositType.Size = New System.Drawing.Size(129, 21)
        Me.ComboBoxDepositType.Sorted = True
        Me.ComboBoxDepositType.TabIndex = 935
        '
        'ButtonShowCollectionRecords
        '
        Me.ButtonShowCollectionRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShowCollectionRecords.ForeColor = System.Drawing.Color.Navy
        Me.ButtonShowCollectionRecords.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowCollectionRecords.Location = New System.Drawing.Point(126, 13)
        Me.ButtonShowCollectionRecords.Name = "ButtonShowCollectionRecords"
        Me.ButtonShowCollectionRecords.Size = New System.Drawing.Size(62, 50)
        Me.ButtonShowCollectionRecords.TabIndex = 278
        Me.ButtonShowCollectionRecords.Text = "Load Records"
        Me.ButtonShowCollectionRecords.UseVisualStyleBackColor = True
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(40, 41)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(85, 22)
        Me.DateTimePickerDateTo.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(2, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.TabIndex = 238
        Me.Label18.Text = "To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(40, 14)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(85, 22)
        Me.DateTimePickerDateFrom.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(2, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 16)
        Me.Label19.TabIndex = 232
        Me.Label19.Text = "From"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ParcelSender"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "ParcelReceiver"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "TotalBill"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Period"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "DueDate"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DepositID, Me.DepositDate, Me.DepositType, Me.dgvDepositAmount, Me.dgvPaymentMethod, Me.dgvCurrency, Me.DepositBy, Me.Branch, Me.dgvLocation, Me.DepositBankName, Me.DepositBankAccount, Me.DepositRefNo, Me.DepositMethod, Me.DepositByDesignation, Me.DepositByDepartment, Me.Remarks, Me.EntryBy, Me.EntryOn, Me.DepositStatus, Me.StatusUpdateBy, Me.StatusUpdateFor, Me.StatusUpdateOn, Me.BankReconciliationStatus, Me.BankReconciliationBy})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(7, 114)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(381, 326)
        Me.DataGridView2.TabIndex = 921
        '
        'DepositID
        '
        Me.DepositID.HeaderText = "DepositID"
        Me.DepositID.Name = "DepositID"
        Me.DepositID.ReadOnly = True
        '
        'DepositDate
        '
        DataGridViewCellStyle6.Format = "dd/MMM/yyyy"
        Me.DepositDate.DefaultCellStyle = DataGridViewCellStyle6
        Me.DepositDate.HeaderText = "Deposit Date"
        Me.DepositDate.Name = "DepositDate"
        Me.DepositDate.ReadOnly = True
        Me.DepositDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DepositDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DepositType
        '
        Me.DepositType.HeaderText = "Deposit Type"
        Me.DepositType.Name = "DepositType"
        Me.DepositType.ReadOnly = True
        '
        'dgvDepositAmount
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.dgvDepositAmount.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvDepositAmount.HeaderText = "Amount"
        Me.dgvDepositAmount.Name = "dgvDepositAmount"
        Me.dgvDepositAmount.ReadOnly = True
        '
        'dgvPaymentMethod
        '
        Me.dgvPaymentMethod.HeaderText = "Method"
        Me.dgvPaymentMethod.Name = "dgvPaymentMethod"
        Me.dgvPaymentMethod.ReadOnly = True
        '
        'dgvCurrency
        '
        Me.dgvCurrency.HeaderText = "Currency"
        Me.dgvCurrency.Name = "dgvCurrency"
        Me.dgvCurrency.ReadOnly = True
        '
        'DepositBy
        '
        Me.DepositBy.HeaderText = "Deposit By"
        Me.DepositBy.Name = "DepositBy"
        Me.DepositBy.ReadOnly = True
        Me.DepositBy.Width = 120
        '
        'Branch
        '
        Me.Branch.HeaderText = "Branch"
        Me.Branch.Name = "Branch"
        Me.Branch.ReadOnly = True
        '
        'dgvLocation
        '
        Me.dgvLocation.HeaderText = "Location"
        Me.dgvLocation.Name = "dgvLocation"
        Me.dgvLocation.ReadOnly = True
        '
        'DepositBankName
        '
        Me.DepositBankName.HeaderText = "Bank Name"
        Me.DepositBankName.Name = "DepositBankName"
        Me.DepositBankName.ReadOnly = True
        '
        'DepositBankAccount
        '
        Me.DepositBankAccount.HeaderText = "Bank Account"
        Me.DepositBankAccount.Name = "DepositBankAccount"
        Me.DepositBankAccount.ReadOnly = True
        '
        'DepositRefNo
        '
        Me.DepositRefNo.HeaderText = "Ref. No."
        Me.DepositRefNo.Name = "DepositRefNo"
        Me.DepositRefNo.ReadOnly = True
        '
        'DepositMethod
        '
        Me.DepositMethod.HeaderText = "Method"
        Me.DepositMethod.Name = "DepositMethod"
        Me.DepositMethod.ReadOnly = True
        Me.DepositMethod.Visible = False
        '
        'DepositByDesignation
        '
        Me.DepositByDesignation.HeaderText = "Deposit By Designation"
        Me.DepositByDesignation.Name = "DepositByDesignation"
        Me.DepositByDesignation.ReadOnly = True
        '
        'DepositByDepartment
        '
        Me.DepositByDepartment.HeaderText = "Deposit By Department"
        Me.DepositByDepartment.Name = "DepositByDepartment"
        Me.DepositByDepartment.ReadOnly = True
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.ReadOnly = True
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "EntryBy"
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'EntryOn
        '
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.ReadOnly = True
        '
        'DepositStatus
        '
        Me.DepositStatus.HeaderText = "Status"
        Me.DepositStatus.Name = "DepositStatus"
        Me.DepositStatus.ReadOnly = True
        '
        'StatusUpdateBy
        '
        Me.StatusUpdateBy.HeaderText = "Update By"
        Me.StatusUpdateBy.Name = "StatusUpdateBy"
        Me.StatusUpdateBy.ReadOnly = True
        '
        'StatusUpdateFor
        '
        Me.StatusUpdateFor.HeaderText = "Update For"
        Me.StatusUpdateFor.Name = "StatusUpdateFor"
        Me.StatusUpdateFor.ReadOnly = True
        '
        'StatusUpdateOn
        '
        Me.StatusUpdateOn.HeaderText = "Update On"
        Me.StatusUpdateOn.Name = "StatusUpdateOn"
        Me.StatusUpdateOn.ReadOnly = True
        '
        'BankReconciliationStatus
        '
        Me.BankReconciliationStatus.HeaderText = "Reconciliation"
        Me.BankReconciliationStatus.Name = "BankReconciliationStatus"
        Me.BankReconciliationStatus.ReadOnly = True
        '
        'BankReconciliationBy
        '
        Me.BankReconciliationBy.HeaderText = "Reconcile By"
        Me.BankReconciliationBy.Name = "BankReconciliationBy"
        Me.BankReconciliationBy.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "CashPayment"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle8.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn10.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Sector"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "ChalanIssueAddress"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "FlightNo"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Active"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Update By"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Update For"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Update On"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "CustomerID"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Year"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "InvoiceNo"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "InvoiceDate"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "InvoiceTo"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'ComboBoxDepositBankAccount
        '
        Me.ComboBoxDepositBankAccount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDepositBankAccount.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepositBankAccount.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepositBankAccount.FormattingEnabled = True
        Me.ComboBoxDepositBankAccount.Location = New System.Drawing.Point(391, 395)
        Me.ComboBoxDepositBankAccount.Name = "ComboBoxDepositBankAccount"
        Me.ComboBoxDepositBankAccount.Size = New System.Drawing.Size(204, 21)
        Me.ComboBoxDepositBankAccount.Sorted = True
        Me.ComboBoxDepositBankAccount.TabIndex = 940
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Orange
        Me.Label1.Location = New System.Drawing.Point(309, 399)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 939
        Me.Label1.Text = "Account No."
        '
        'ComboBoxDepositMethod
        '
        Me.ComboBoxDepositMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDepositMethod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepositMethod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepositMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDepositMethod.FormattingEnabled = True
        Me.ComboBoxDepositMethod.Items.AddRange(New Object() {"Bank Card", "Cash"})
        Me.ComboBoxDepositMethod.Location = New System.Drawing.Point(598, 418)
        Me.ComboBoxDepositMethod.Name = "ComboBoxDepositMethod"
        Me.ComboBoxDepositMethod.Size = New System.Drawing.Size(129, 21)
        Me.ComboBoxDepositMethod.Sorted = True
        Me.ComboBoxDepositMethod.TabIndex = 941
        Me.ComboBoxDepositMethod.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Orange
        Me.GroupBox2.Controls.Add(Me.ComboBoxLocation)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ComboBoxBranch)
        Me.GroupBox2.Controls.Add(Me.ComboBoxDepositMethod)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.ComboBoxDepositBankAccount)
        Me.GroupBox2.Controls.Add(Me.LabelSelectAl)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LabelUnselectAll)
        Me.GroupBox2.Controls.Add(Me.ButtonShow)
        Me.GroupBox2.Controls.Add(Me.LabelDepositAmount)
        Me.GroupBox2.Controls.Add(Me.TextBoxDepositByName)
        Me.GroupBox2.Controls.Add(Me.ComboBoxDepositBankName)
        Me.GroupBox2.Controls.Add(Me.TextBoxRemarks)
        Me.GroupBox2.Controls.Add(Me.ComboBoxPaymentMethod)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.ComboBoxCurrency)
        Me.GroupBox2.Controls.Add(Me.TextBoxDepositAmount)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.ComboBoxCollectionType)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerTo)
        Me.GroupBox2.Controls.Add(Me.TextBoxDepositRefNo)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerFrom)
        Me.GroupBox2.Controls.Add(Me.TextBoxDepositBy)
        Me.GroupBox2.Controls.Add(Me.TextBoxDepositByDepartment)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Controls.Add(Me.TextBoxDepositByDesignation)
        Me.GroupBox2.Controls.Add(Me.ComboBoxCollectionBy)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerDepositDate)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(2, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(767, 450)
        Me.GroupBox2.TabIndex = 280
        Me.GroupBox2.TabStop = False
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxLocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocation.Enabled = False
        Me.ComboBoxLocation.FormattingEnabled = True
        Me.ComboBoxLocation.Location = New System.Drawing.Point(372, 12)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(391, 21)
        Me.ComboBoxLocation.Sorted = True
        Me.ComboBoxLocation.TabIndex = 945
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Orange
        Me.Label2.Location = New System.Drawing.Point(315, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 944
        Me.Label2.Text = "Location:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Orange
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 942
        Me.Label4.Text = "Branch:"
        '
        'ComboBoxBranch
        '
        Me.ComboBoxBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBranch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBranch.Enabled = False
        Me.ComboBoxBranch.FormattingEnabled = True
        Me.ComboBoxBranch.Location = New System.Drawing.Point(110, 12)
        Me.ComboBoxBranch.Name = "ComboBoxBranch"
        Me.ComboBoxBranch.Size = New System.Drawing.Size(199, 21)
        Me.ComboBoxBranch.Sorted = True
        Me.ComboBoxBranch.TabIndex = 943
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Controls.Add(Me.PictureBoxMoneyReceiptBarcode)
        Me.GroupBox3.Controls.Add(Me.ButtonPrepareVoidRequest)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.DataGridView2)
        Me.GroupBox3.Location = New System.Drawing.Point(768, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(393, 450)
        Me.GroupBox3.TabIndex = 942
        Me.GroupBox3.TabStop = False
        '
        'PictureBoxMoneyReceiptBarcode
        '
        Me.PictureBoxMoneyReceiptBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxMoneyReceiptBarcode.BackColor = System.Drawing.Color.Lavender
        Me.PictureBoxMoneyReceiptBarcode.Location = New System.Drawing.Point(7, 86)
        Me.PictureBoxMoneyReceiptBarcode.Name = "PictureBoxMoneyReceiptBarcode"
        Me.PictureBoxMoneyReceiptBarcode.Size = New System.Drawing.Size(177, 22)
        Me.PictureBoxMoneyReceiptBarcode.TabIndex = 939
        Me.PictureBoxMoneyReceiptBarcode.TabStop = False
        Me.PictureBoxMoneyReceiptBarcode.Visible = False
        '
        'ButtonCreditVoucher
        '
        Me.ButtonCreditVoucher.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCreditVoucher.Location = New System.Drawing.Point(1049, 455)
        Me.ButtonCreditVoucher.Name = "ButtonCreditVoucher"
        Me.ButtonCreditVoucher.Size = New System.Drawing.Size(107, 35)
        Me.ButtonCreditVoucher.TabIndex = 943
        Me.ButtonCreditVoucher.Text = "Credit Voucher"
        Me.ButtonCreditVoucher.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.Location = New System.Drawing.Point(776, 464)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 16)
        Me.Label5.TabIndex = 945
        Me.Label5.Text = "ID :"
        '
        'TextBoxID
        '
        Me.TextBoxID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxID.Location = New System.Drawing.Point(807, 459)
        Me.TextBoxID.MaxLength = 100
        Me.TextBoxID.Name = "TextBoxID"
        Me.TextBoxID.Size = New System.Drawing.Size(113, 26)
        Me.TextBoxID.TabIndex = 944
        '
        'Airline_CollectionBankDeposit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1160, 502)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxID)
        Me.Controls.Add(Me.ButtonCreditVoucher)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Airline_CollectionBankDeposit"
        Me.Text = "Bank Deposit"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBoxMoneyReceiptBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
