Partial Class Airline_CreateInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxGrandTotal = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IssueDate = New AlnoLia.CalendarColumn()
        Me.PNR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TicketNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassengerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sector = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassengerClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxInvoiceToAddress = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DateTimePickerInvoiceDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.TextBoxIssuedByDesignation = New System.Windows.Forms.TextBox()
        Me.TextBoxAuthorizedByID = New System.Windows.Forms.TextBox()
        Me.TextBoxCheckedByID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBoxSector = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPassengerClass = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxAmount = New System.Windows.Forms.TextBox()
        Me.DateTimePickerIssueDate = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxPNR = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ButtonAddParticular = New System.Windows.Forms.Button()
        Me.ComboBoxPassengerName = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxTicketNo = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboboxCurrency = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerDueDate = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonShowInvoice = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBoxCustomerType = New System.Windows.Forms.ComboBox()
        Me.ComboBoxInvoiceTo = New System.Windows.Forms.ComboBox()
        Me.ComboBoxAttention = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxAttentionDesignation = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxIssuedByID = New System.Windows.Forms.TextBox()
        Me.ComboBoxIssuedBy = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCheckedBy = New System.Windows.Forms.ComboBox()
        Me.ComboBoxAuthorizedBy = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxCheckedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxCheckedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxIssuedByDepartment = New System.Windows.Forms.TextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.InvoiceNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Branch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonShowCollectionReport = New System.Windows.Forms.Button()
        Me.ButtonShowCollectionRecords = New System.Windows.Forms.Button()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxCutomerID = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GroupBoxSendEmailSetting = New System.Windows.Forms.GroupBox()
        Me.ButtonEmailSave = New System.Windows.Forms.Button()
        Me.ButtonSendEmail = New System.Windows.Forms.Button()
        Me.LabelEmailTo = New System.Windows.Forms.Label()
        Me.TextBoxEmailTo = New System.Windows.Forms.TextBox()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxVoidRequestFor = New System.Windows.Forms.TextBox()
        Me.LabelReceiveDate = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceDate = New System.Windows.Forms.TextBox()
        Me.ButtonSendVoidRequest = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxSendEmailSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "Invoice Date:"
        '
        'TextBoxGrandTotal
        '
        Me.TextBoxGrandTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxGrandTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGrandTotal.Location = New System.Drawing.Point(701, 312)
        Me.TextBoxGrandTotal.Name = "TextBoxGrandTotal"
        Me.TextBoxGrandTotal.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxGrandTotal.TabIndex = 94
        Me.TextBoxGrandTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(615, 316)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 93
        Me.Label2.Text = "Grand Total:"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(698, 488)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(153, 35)
        Me.ButtonSave.TabIndex = 92
        Me.ButtonSave.Text = "&Create Invoice"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IssueDate, Me.PNR, Me.TicketNumber, Me.PassengerName, Me.Sector, Me.PassengerClass, Me.Amount, Me.Remarks})
        Me.DataGridView1.Location = New System.Drawing.Point(7, 240)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(847, 65)
        Me.DataGridView1.TabIndex = 91
        '
        'IssueDate
        '
        Me.IssueDate.HeaderText = "Issue Date"
        Me.IssueDate.Name = "IssueDate"
        Me.IssueDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IssueDate.Width = 120
        '
        'PNR
        '
        Me.PNR.HeaderText = "PNR"
        Me.PNR.Name = "PNR"
        Me.PNR.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PNR.Width = 80
        '
        'TicketNumber
        '
        Me.TicketNumber.HeaderText = "Ticket No"
        Me.TicketNumber.Name = "TicketNumber"
        '
        'PassengerName
        '
        Me.PassengerName.HeaderText = "Passenger Name"
        Me.PassengerName.Name = "PassengerName"
        Me.PassengerName.Width = 120
        '
        'Sector
        '
        Me.Sector.HeaderText = "Sector"
        Me.Sector.Name = "Sector"
        Me.Sector.Width = 80
        '
        'PassengerClass
        '
        Me.PassengerClass.HeaderText = "Class"
        Me.PassengerClass.Name = "PassengerClass"
        Me.PassengerClass.Width = 80
        '
        'Amount
        '
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.Width = 80
        '
        'Remarks
        '
        DataGridViewCellStyle1.Format = "0.00"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle1
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Width = 120
        '
        'TextBoxInvoiceToAddress
        '
        Me.TextBoxInvoiceToAddress.Location = New System.Drawing.Point(91, 90)
        Me.TextBoxInvoiceToAddress.Multiline = True
        Me.TextBoxInvoiceToAddress.Name = "TextBoxInvoiceToAddress"
        Me.TextBoxInvoiceToAddress.Size = New System.Drawing.Size(658, 36)
        Me.TextBoxInvoiceToAddress.TabIndex = 84
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(7, 94)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 80
        Me.Label17.Text = "Address:"
        '
        'DateTimePickerInvoiceDate
        '
        Me.DateTimePickerInvoiceDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerInvoiceDate.Location = New System.Drawing.Point(91, 39)
        Me.DateTimePickerInvoiceDate.Name = "DateTimePickerInvoiceDate"
        Me.DateTimePickerInvoiceDate.Size = New System.Drawing.Size(108, 20)
        Me.DateTimePickerInvoiceDate.TabIndex = 71
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 356)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "Note:"
        '
        'TextBoxNote
        '
        Me.TextBoxNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNote.Location = New System.Drawing.Point(53, 353)
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.TextBoxNote.Size = New System.Drawing.Size(798, 20)
        Me.TextBoxNote.TabIndex = 90
        '
        'TextBoxIssuedByDesignation
        '
        Me.TextBoxIssuedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxIssuedByDesignation.Enabled = False
        Me.TextBoxIssuedByDesignation.Location = New System.Drawing.Point(75, 428)
        Me.TextBoxIssuedByDesignation.Name = "TextBoxIssuedByDesignation"
        Me.TextBoxIssuedByDesignation.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxIssuedByDesignation.TabIndex = 108
        '
        'TextBoxAuthorizedByID
        '
        Me.TextBoxAuthorizedByID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAuthorizedByID.Location = New System.Drawing.Point(796, 383)
        Me.TextBoxAuthorizedByID.Name = "TextBoxAuthorizedByID"
        Me.TextBoxAuthorizedByID.Size = New System.Drawing.Size(57, 20)
        Me.TextBoxAuthorizedByID.TabIndex = 109
        '
        'TextBoxCheckedByID
        '
        Me.TextBoxCheckedByID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCheckedByID.Location = New System.Drawing.Point(510, 383)
        Me.TextBoxCheckedByID.Name = "TextBoxCheckedByID"
        Me.TextBoxCheckedByID.Size = New System.Drawing.Size(57, 20)
        Me.TextBoxCheckedByID.TabIndex = 110
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 387)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Issued By:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(295, 387)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "Checked By:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(580, 387)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "Authorized By:"
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Issue Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.Width = 250
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Particulars"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 250
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Currency"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Unit/kg"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Conversion"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 140
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn7.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.ComboBoxSector)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPassengerClass)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TextBoxRemarks)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextBoxAmount)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerIssueDate)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TextBoxPNR)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.ButtonAddParticular)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPassengerName)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBoxTicketNo)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 154)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(850, 76)
        Me.GroupBox1.TabIndex = 114
        Me.GroupBox1.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(387, 50)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(14, 16)
        Me.Label40.TabIndex = 83
        Me.Label40.Text = "*"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(655, 52)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(14, 16)
        Me.Label39.TabIndex = 82
        Me.Label39.Text = "*"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(56, 50)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(14, 16)
        Me.Label38.TabIndex = 81
        Me.Label38.Text = "*"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(232, 50)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 16)
        Me.Label37.TabIndex = 80
        Me.Label37.Text = "*"
        '
        'ComboBoxSector
        '
        Me.ComboBoxSector.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSector.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSector.FormattingEnabled = True
        Me.ComboBoxSector.ItemHeight = 13
        Me.ComboBoxSector.Location = New System.Drawing.Point(404, 45)
        Me.ComboBoxSector.Name = "ComboBoxSector"
        Me.ComboBoxSector.Size = New System.Drawing.Size(82, 21)
        Me.ComboBoxSector.TabIndex = 6
        '
        'ComboBoxPassengerClass
        '
        Me.ComboBoxPassengerClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPassengerClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPassengerClass.FormattingEnabled = True
        Me.ComboBoxPassengerClass.ItemHeight = 13
        Me.ComboBoxPassengerClass.Location = New System.Drawing.Point(527, 45)
        Me.ComboBoxPassengerClass.Name = "ComboBoxPassengerClass"
        Me.ComboBoxPassengerClass.Size = New System.Drawing.Size(82, 21)
        Me.ComboBoxPassengerClass.TabIndex = 7
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(490, 49)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 13)
        Me.Label32.TabIndex = 78
        Me.Label32.Text = "Class"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(616, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "Remarks"
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Location = New System.Drawing.Point(670, 16)
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(174, 20)
        Me.TextBoxRemarks.TabIndex = 76
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(616, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "Amount"
        '
        'TextBoxAmount
        '
        Me.TextBoxAmount.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxAmount.Location = New System.Drawing.Point(670, 45)
        Me.TextBoxAmount.Name = "TextBoxAmount"
        Me.TextBoxAmount.Size = New System.Drawing.Size(115, 20)
        Me.TextBoxAmount.TabIndex = 8
        '
        'DateTimePickerIssueDate
        '
        Me.DateTimePickerIssueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerIssueDate.Location = New System.Drawing.Point(73, 17)
        Me.DateTimePickerIssueDate.Name = "DateTimePickerIssueDate"
        Me.DateTimePickerIssueDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerIssueDate.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "Issue Date:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(171, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "Ticket No:"
        '
        'TextBoxPNR
        '
        Me.TextBoxPNR.Location = New System.Drawing.Point(73, 46)
        Me.TextBoxPNR.Name = "TextBoxPNR"
        Me.TextBoxPNR.Size = New System.Drawing.Size(95, 20)
        Me.TextBoxPNR.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 13)
        Me.Label20.TabIndex = 53
        Me.Label20.Text = "PNR:"
        '
        'ButtonAddParticular
        '
        Me.ButtonAddParticular.Location = New System.Drawing.Point(788, 36)
        Me.ButtonAddParticular.Name = "ButtonAddParticular"
        Me.ButtonAddParticular.Size = New System.Drawing.Size(56, 32)
        Me.ButtonAddParticular.TabIndex = 9
        Me.ButtonAddParticular.Text = "&Add"
        Me.ButtonAddParticular.UseVisualStyleBackColor = True
        '
        'ComboBoxPassengerName
        '
        Me.ComboBoxPassengerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPassengerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPassengerName.FormattingEnabled = True
        Me.ComboBoxPassengerName.Location = New System.Drawing.Point(247, 16)
        Me.ComboBoxPassengerName.Name = "ComboBoxPassengerName"
        Me.ComboBoxPassengerName.Size = New System.Drawing.Size(363, 21)
        Me.ComboBoxPassengerName.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(350, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 51
        Me.Label19.Text = "Sector"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(171, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Passenger:"
        '
        'TextBoxTicketNo
        '
        Me.TextBoxTicketNo.Location = New System.Drawing.Point(247, 46)
        Me.TextBoxTicketNo.Name = "TextBoxTicketNo"
        Me.TextBoxTicketNo.Size = New System.Drawing.Size(99, 20)
        Me.TextBoxTicketNo.TabIndex = 5
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(232, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 16)
        Me.Label36.TabIndex = 79
        Me.Label36.Text = "*"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(271, 316)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 304
        Me.Label10.Text = "Currency:"
        '
        'ComboboxCurrency
        '
        Me.ComboboxCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboboxCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboboxCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboboxCurrency.FormattingEnabled = True
        Me.ComboboxCurrency.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        Me.ComboboxCurrency.Location = New System.Drawing.Point(334, 312)
        Me.ComboboxCurrency.Name = "ComboboxCurrency"
        Me.ComboboxCurrency.Size = New System.Drawing.Size(108, 21)
        Me.ComboboxCurrency.TabIndex = 303
        '
        'DateTimePickerDueDate
        '
        Me.DateTimePickerDueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerDueDate.Location = New System.Drawing.Point(514, 312)
        Me.DateTimePickerDueDate.Name = "DateTimePickerDueDate"
        Me.DateTimePickerDueDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerDueDate.TabIndex = 306
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(449, 316)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 13)
        Me.Label11.TabIndex = 305
        Me.Label11.Text = "Due Date:"
        '
        'ButtonShowInvoice
        '
        Me.ButtonShowInvoice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonShowInvoice.Location = New System.Drawing.Point(1133, 399)
        Me.ButtonShowInvoice.Name = "ButtonShowInvoice"
        Me.ButtonShowInvoice.Size = New System.Drawing.Size(90, 27)
        Me.ButtonShowInvoice.TabIndex = 307
        Me.ButtonShowInvoice.Text = "Show Invoice"
        Me.ButtonShowInvoice.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(863, 403)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 309
        Me.Label1.Text = "Invoice:"
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(923, 399)
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(108, 20)
        Me.TextBoxInvoiceNumber.TabIndex = 308
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxLocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocation.Enabled = False
        Me.ComboBoxLocation.FormattingEnabled = True
        Me.ComboBoxLocation.Location = New System.Drawing.Point(353, 8)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(396, 21)
        Me.ComboBoxLocation.Sorted = True
        Me.ComboBoxLocation.TabIndex = 905
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Location = New System.Drawing.Point(296, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 904
        Me.Label15.Text = "Location:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Location = New System.Drawing.Point(7, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 902
        Me.Label16.Text = "Branch:"
        '
        'ComboBoxBranch
        '
        Me.ComboBoxBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBranch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBranch.Enabled = False
        Me.ComboBoxBranch.FormattingEnabled = True
        Me.ComboBoxBranch.Location = New System.Drawing.Point(91, 8)
        Me.ComboBoxBranch.Name = "ComboBoxBranch"
        Me.ComboBoxBranch.Size = New System.Drawing.Size(199, 21)
        Me.ComboBoxBranch.Sorted = True
        Me.ComboBoxBranch.TabIndex = 903
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(755, 8)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(93, 22)
        Me.ButtonClear.TabIndex = 906
        Me.ButtonClear.Text = "Clear Form"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(7, 69)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 13)
        Me.Label18.TabIndex = 907
        Me.Label18.Text = "Customer:"
        '
        'ComboBoxCustomerType
        '
        Me.ComboBoxCustomerType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCustomerType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCustomerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCustomerType.FormattingEnabled = True
        Me.ComboBoxCustomerType.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        Me.ComboBoxCustomerType.Location = New System.Drawing.Point(91, 65)
        Me.ComboBoxCustomerType.Name = "ComboBoxCustomerType"
        Me.ComboBoxCustomerType.Size = New System.Drawing.Size(108, 21)
        Me.ComboBoxCustomerType.TabIndex = 908
        '
        'ComboBoxInvoiceTo
        '
        Me.ComboBoxInvoiceTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxInvoiceTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxInvoiceTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInvoiceTo.FormattingEnabled = True
        Me.ComboBoxInvoiceTo.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        Me.ComboBoxInvoiceTo.Location = New System.Drawing.Point(205, 65)
        Me.ComboBoxInvoiceTo.Name = "ComboBoxInvoiceTo"
        Me.ComboBoxInvoiceTo.Size = New System.Drawing.Size(544, 21)
        Me.ComboBoxInvoiceTo.TabIndex = 1
        '
        'ComboBoxAttention
        '
        Me.ComboBoxAttention.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxAttention.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxAttention.FormattingEnabled = True
        Me.ComboBoxAttention.Location = New System.Drawing.Point(91, 132)
        Me.ComboBoxAttention.Name = "ComboBoxAttention"
        Me.ComboBoxAttention.Size = New System.Drawing.Size(313, 21)
        Me.ComboBoxAttention.TabIndex = 911
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(7, 136)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 13)
        Me.Label21.TabIndex = 910
        Me.Label21.Text = "Attention:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(414, 137)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 913
        Me.Label22.Text = "Designation:"
        '
        'TextBoxAttentionDesignation
        '
        Me.TextBoxAttentionDesignation.Location = New System.Drawing.Point(485, 133)
        Me.TextBoxAttentionDesignation.Name = "TextBoxAttentionDesignation"
        Me.TextBoxAttentionDesignation.Size = New System.Drawing.Size(198, 20)
        Me.TextBoxAttentionDesignation.TabIndex = 912
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 432)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 13)
        Me.Label23.TabIndex = 915
        Me.Label23.Text = "Designation:"
        '
        'TextBoxIssuedByID
        '
        Me.TextBoxIssuedByID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxIssuedByID.Enabled = False
        Me.TextBoxIssuedByID.Location = New System.Drawing.Point(223, 383)
        Me.TextBoxIssuedByID.Name = "TextBoxIssuedByID"
        Me.TextBoxIssuedByID.Size = New System.Drawing.Size(57, 20)
        Me.TextBoxIssuedByID.TabIndex = 914
        '
        'ComboBoxIssuedBy
        '
        Me.ComboBoxIssuedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxIssuedBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxIssuedBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxIssuedBy.Enabled = False
        Me.ComboBoxIssuedBy.FormattingEnabled = True
        Me.ComboBoxIssuedBy.Location = New System.Drawing.Point(10, 405)
        Me.ComboBoxIssuedBy.Name = "ComboBoxIssuedBy"
        Me.ComboBoxIssuedBy.Size = New System.Drawing.Size(270, 21)
        Me.ComboBoxIssuedBy.TabIndex = 916
        '
        'ComboBoxCheckedBy
        '
        Me.ComboBoxCheckedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxCheckedBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCheckedBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCheckedBy.FormattingEnabled = True
        Me.ComboBoxCheckedBy.Location = New System.Drawing.Point(297, 405)
        Me.ComboBoxCheckedBy.Name = "ComboBoxCheckedBy"
        Me.ComboBoxCheckedBy.Size = New System.Drawing.Size(270, 21)
        Me.ComboBoxCheckedBy.TabIndex = 917
        '
        'ComboBoxAuthorizedBy
        '
        Me.ComboBoxAuthorizedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxAuthorizedBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxAuthorizedBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxAuthorizedBy.FormattingEnabled = True
        Me.ComboBoxAuthorizedBy.Location = New System.Drawing.Point(583, 405)
        Me.ComboBoxAuthorizedBy.Name = "ComboBoxAuthorizedBy"
        Me.ComboBoxAuthorizedBy.Size = New System.Drawing.Size(270, 21)
        Me.ComboBoxAuthorizedBy.TabIndex = 918
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(294, 432)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 13)
        Me.Label24.TabIndex = 920
        Me.Label24.Text = "Designation:"
        '
        'TextBoxCheckedByDesignation
        '
        Me.TextBoxCheckedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCheckedByDesignation.Location = New System.Drawing.Point(362, 428)
        Me.TextBoxCheckedByDesignation.Name = "TextBoxCheckedByDesignation"
        Me.TextBoxCheckedByDesignation.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxCheckedByDesignation.TabIndex = 919
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(580, 432)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 13)
        Me.Label25.TabIndex = 922
        Me.Label25.Text = "Designation:"
        '
        'TextBoxAuthorizedByDesignation
        '
        Me.TextBoxAuthorizedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAuthorizedByDesignation.Location = New System.Drawing.Point(648, 428)
        Me.TextBoxAuthorizedByDesignation.Name = "TextBoxAuthorizedByDesignation"
        Me.TextBoxAuthorizedByDesignation.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxAuthorizedByDesignation.TabIndex = 921
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(580, 454)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 13)
        Me.Label26.TabIndex = 928
        Me.Label26.Text = "Company:"
        '
        'TextBoxAuthorizedByDepartment
        '
        Me.TextBoxAuthorizedByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAuthorizedByDepartment.Location = New System.Drawing.Point(648, 450)
        Me.TextBoxAuthorizedByDepartment.Name = "TextBoxAuthorizedByDepartment"
        Me.TextBoxAuthorizedByDepartment.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxAuthorizedByDepartment.TabIndex = 927
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(294, 454)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 13)
        Me.Label27.TabIndex = 926
        Me.Label27.Text = "Department:"
        '
        'TextBoxCheckedByDepartment
        '
        Me.TextBoxCheckedByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCheckedByDepartment.Location = New System.Drawing.Point(362, 450)
        Me.TextBoxCheckedByDepartment.Name = "TextBoxCheckedByDepartment"
        Me.TextBoxCheckedByDepartment.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxCheckedByDepartment.TabIndex = 925
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(7, 454)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 13)
        Me.Label28.TabIndex = 924
        Me.Label28.Text = "Department:"
        '
        'TextBoxIssuedByDepartment
        '
        Me.TextBoxIssuedByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxIssuedByDepartment.Enabled = False
        Me.TextBoxIssuedByDepartment.Location = New System.Drawing.Point(75, 450)
        Me.TextBoxIssuedByDepartment.Name = "TextBoxIssuedByDepartment"
        Me.TextBoxIssuedByDepartment.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxIssuedByDepartment.TabIndex = 923
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceNumber, Me.InvoiceDate, Me.InvoiceTo, Me.InvoiceAmount, Me.Currency, Me.InvoiceNote, Me.EntryBy, Me.EntryOn, Me.Branch, Me.dgvLocation})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(861, 89)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(363, 299)
        Me.DataGridView2.TabIndex = 929
        '
        'InvoiceNumber
        '
        Me.InvoiceNumber.HeaderText = "Invoice No."
        Me.InvoiceNumber.Name = "InvoiceNumber"
        Me.InvoiceNumber.ReadOnly = True
        '
        'InvoiceDate
        '
        Me.InvoiceDate.HeaderText = "Invoice Date"
        Me.InvoiceDate.Name = "InvoiceDate"
        Me.InvoiceDate.ReadOnly = True
        '
        'InvoiceTo
        '
        Me.InvoiceTo.HeaderText = "InvoiceTo"
        Me.InvoiceTo.Name = "InvoiceTo"
        Me.InvoiceTo.ReadOnly = True
        '
        'InvoiceAmount
        '
        Me.InvoiceAmount.HeaderText = "Amount"
        Me.InvoiceAmount.Name = "InvoiceAmount"
        Me.InvoiceAmount.ReadOnly = True
        '
        'Currency
        '
        Me.Currency.HeaderText = "Currency"
        Me.Currency.Name = "Currency"
        Me.Currency.ReadOnly = True
        Me.Currency.Width = 80
        '
        'InvoiceNote
        '
        Me.InvoiceNote.HeaderText = "Note"
        Me.InvoiceNote.Name = "InvoiceNote"
        Me.InvoiceNote.ReadOnly = True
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
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.GroupBox2.Controls.Add(Me.ButtonShowCollectionReport)
        Me.GroupBox2.Controls.Add(Me.ButtonShowCollectionRecords)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Location = New System.Drawing.Point(861, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(363, 74)
        Me.GroupBox2.TabIndex = 930
        Me.GroupBox2.TabStop = False
        '
        'ButtonShowCollectionReport
        '
        Me.ButtonShowCollectionReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowCollectionReport.Location = New System.Drawing.Point(289, 24)
        Me.ButtonShowCollectionReport.Name = "ButtonShowCollectionReport"
        Me.ButtonShowCollectionReport.Size = New System.Drawing.Size(62, 29)
        Me.ButtonShowCollectionReport.TabIndex = 279
        Me.ButtonShowCollectionReport.Text = "Report"
        Me.ButtonShowCollectionReport.UseVisualStyleBackColor = True
        '
        'ButtonShowCollectionRecords
        '
        Me.ButtonShowCollectionRecords.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowCollectionRecords.Location = New System.Drawing.Point(154, 24)
        Me.ButtonShowCollectionRecords.Name = "ButtonShowCollectionRecords"
        Me.ButtonShowCollectionRecords.Size = New System.Drawing.Size(135, 29)
        Me.ButtonShowCollectionRecords.TabIndex = 278
        Me.ButtonShowCollectionRecords.Text = "Show Invoice Records"
        Me.ButtonShowCollectionRecords.UseVisualStyleBackColor = True
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(45, 42)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDateTo.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(6, 43)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 16)
        Me.Label29.TabIndex = 238
        Me.Label29.Text = "To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(45, 14)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDateFrom.TabIndex = 0
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(6, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(39, 16)
        Me.Label30.TabIndex = 232
        Me.Label30.Text = "From"
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label31.Location = New System.Drawing.Point(0, 475)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(861, 3)
        Me.Label31.TabIndex = 960
        '
        'TextBoxCutomerID
        '
        Me.TextBoxCutomerID.Location = New System.Drawing.Point(755, 65)
        Me.TextBoxCutomerID.Name = "TextBoxCutomerID"
        Me.TextBoxCutomerID.Size = New System.Drawing.Size(57, 20)
        Me.TextBoxCutomerID.TabIndex = 961
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(198, 387)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(21, 13)
        Me.Label33.TabIndex = 962
        Me.Label33.Text = "ID:"
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(483, 386)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(21, 13)
        Me.Label34.TabIndex = 963
        Me.Label34.Text = "ID:"
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(769, 386)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(21, 13)
        Me.Label35.TabIndex = 964
        Me.Label35.Text = "ID:"
        '
        'GroupBoxSendEmailSetting
        '
        Me.GroupBoxSendEmailSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSendEmailSetting.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.ButtonEmailSave)
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.ButtonSendEmail)
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.LabelEmailTo)
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.TextBoxEmailTo)
        Me.GroupBoxSendEmailSetting.Location = New System.Drawing.Point(861, 475)
        Me.GroupBoxSendEmailSetting.Name = "GroupBoxSendEmailSetting"
        Me.GroupBoxSendEmailSetting.Size = New System.Drawing.Size(365, 47)
        Me.GroupBoxSendEmailSetting.TabIndex = 965
        Me.GroupBoxSendEmailSetting.TabStop = False
        '
        'ButtonEmailSave
        '
        Me.ButtonEmailSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEmailSave.Location = New System.Drawing.Point(208, 18)
        Me.ButtonEmailSave.Name = "ButtonEmailSave"
        Me.ButtonEmailSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonEmailSave.TabIndex = 282
        Me.ButtonEmailSave.Text = "Save"
        '
        'ButtonSendEmail
        '
        Me.ButtonSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendEmail.Location = New System.Drawing.Point(284, 18)
        Me.ButtonSendEmail.Name = "ButtonSendEmail"
        Me.ButtonSendEmail.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSendEmail.TabIndex = 277
        Me.ButtonSendEmail.Text = "Send"
        '
        'LabelEmailTo
        '
        Me.LabelEmailTo.AutoSize = True
        Me.LabelEmailTo.Location = New System.Drawing.Point(10, 23)
        Me.LabelEmailTo.Name = "LabelEmailTo"
        Me.LabelEmailTo.Size = New System.Drawing.Size(48, 13)
        Me.LabelEmailTo.TabIndex = 276
        Me.LabelEmailTo.Text = "Email To"
        '
        'TextBoxEmailTo
        '
        Me.TextBoxEmailTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmailTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEmailTo.Location = New System.Drawing.Point(61, 19)
        Me.TextBoxEmailTo.Name = "TextBoxEmailTo"
        Me.TextBoxEmailTo.Size = New System.Drawing.Size(143, 20)
        Me.TextBoxEmailTo.TabIndex = 275
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemarks.Location = New System.Drawing.Point(863, 451)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(49, 13)
        Me.LabelRemarks.TabIndex = 971
        Me.LabelRemarks.Text = "Void For:"
        '
        'TextBoxVoidRequestFor
        '
        Me.TextBoxVoidRequestFor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVoidRequestFor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxVoidRequestFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVoidRequestFor.Location = New System.Drawing.Point(923, 448)
        Me.TextBoxVoidRequestFor.MaxLength = 100
        Me.TextBoxVoidRequestFor.Name = "TextBoxVoidRequestFor"
        Me.TextBoxVoidRequestFor.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxVoidRequestFor.TabIndex = 968
        '
        'LabelReceiveDate
        '
        Me.LabelReceiveDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelReceiveDate.AutoSize = True
        Me.LabelReceiveDate.BackColor = System.Drawing.Color.Transparent
        Me.LabelReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReceiveDate.Location = New System.Drawing.Point(863, 427)
        Me.LabelReceiveDate.Name = "LabelReceiveDate"
        Me.LabelReceiveDate.Size = New System.Drawing.Size(33, 13)
        Me.LabelReceiveDate.TabIndex = 970
        Me.LabelReceiveDate.Text = "Date:"
        '
        'TextBoxInvoiceDate
        '
        Me.TextBoxInvoiceDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvoiceDate.Enabled = False
        Me.TextBoxInvoiceDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInvoiceDate.Location = New System.Drawing.Point(923, 424)
        Me.TextBoxInvoiceDate.MaxLength = 100
        Me.TextBoxInvoiceDate.Name = "TextBoxInvoiceDate"
        Me.TextBoxInvoiceDate.Size = New System.Drawing.Size(109, 20)
        Me.TextBoxInvoiceDate.TabIndex = 967
        '
        'ButtonSendVoidRequest
        '
        Me.ButtonSendVoidRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendVoidRequest.Location = New System.Drawing.Point(1133, 427)
        Me.ButtonSendVoidRequest.Name = "ButtonSendVoidRequest"
        Me.ButtonSendVoidRequest.Size = New System.Drawing.Size(90, 43)
        Me.ButtonSendVoidRequest.TabIndex = 972
        Me.ButtonSendVoidRequest.Text = "Send Void Request"
        Me.ButtonSendVoidRequest.UseVisualStyleBackColor = True
        '
        'Airline_CreateInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1227, 528)
        Me.Controls.Add(Me.ButtonSendVoidRequest)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.GroupBoxSendEmailSetting)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TextBoxVoidRequestFor)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.LabelReceiveDate)
        Me.Controls.Add(Me.TextBoxCutomerID)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBoxInvoiceDate)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBoxAuthorizedByDepartment)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.TextBoxCheckedByDepartment)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TextBoxIssuedByDepartment)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBoxAuthorizedByDesignation)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBoxCheckedByDesignation)
        Me.Controls.Add(Me.ComboBoxAuthorizedBy)
        Me.Controls.Add(Me.ComboBoxCheckedBy)
        Me.Controls.Add(Me.ComboBoxIssuedBy)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBoxIssuedByID)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBoxAttentionDesignation)
        Me.Controls.Add(Me.ComboBoxAttention)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.ComboBoxInvoiceTo)
        Me.Controls.Add(Me.ComboBoxCustomerType)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ComboBoxLocation)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ComboBoxBranch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.ButtonShowInvoice)
        Me.Controls.Add(Me.DateTimePickerDueDate)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ComboboxCurrency)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxCheckedByID)
        Me.Controls.Add(Me.TextBoxAuthorizedByID)
        Me.Controls.Add(Me.TextBoxIssuedByDesignation)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxGrandTotal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxNote)
        Me.Controls.Add(Me.TextBoxInvoiceToAddress)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DateTimePickerInvoiceDate)
        Me.Name = "Airline_CreateInvoice"
        Me.Text = "Create Invoice"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxSendEmailSetting.ResumeLayout(False)
        Me.GroupBoxSendEmailSetting.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
