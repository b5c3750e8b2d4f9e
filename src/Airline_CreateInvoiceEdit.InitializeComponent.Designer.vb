Partial Class Airline_CreateInvoiceEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label35 = New System.Windows.Forms.Label()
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
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxCutomerID = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonShowCollectionReport = New System.Windows.Forms.Button()
        Me.ButtonShowCollectionRecords = New System.Windows.Forms.Button()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxCheckedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxIssuedByDepartment = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizedByDesignation = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxCheckedByDesignation = New System.Windows.Forms.TextBox()
        Me.ComboBoxAuthorizedBy = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCheckedBy = New System.Windows.Forms.ComboBox()
        Me.ComboBoxIssuedBy = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxIssuedByID = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxAttentionDesignation = New System.Windows.Forms.TextBox()
        Me.ComboBoxAttention = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBoxInvoiceTo = New System.Windows.Forms.ComboBox()
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBoxCustomerType = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DateTimePickerDueDate = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.ButtonShowInvoice = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New CalendarColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxCheckedByID = New System.Windows.Forms.TextBox()
        Me.TextBoxAuthorizedByID = New System.Windows.Forms.TextBox()
        Me.TextBoxIssuedByDesignation = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Sector = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassengerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimePickerInvoiceDate = New System.Windows.Forms.DateTimePicker()
        Me.TicketNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PNR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IssueDate = New CalendarColumn()
        Me.TextBoxGrandTotal = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PassengerClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxInvoiceToAddress = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboboxCurrency = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBoxSector = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPassengerClass = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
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
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonLoadInvoice = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNoLoad = New System.Windows.Forms.TextBox()
        Me.TextBoxInvNo = New System.Windows.Forms.TextBox()
        Me.ButtonClearInv = New System.Windows.Forms.Button()
        Me.ButtonVoid = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBoxEditFor = New System.Windows.Forms.TextBox()
        Me.DataGridViewPendingRequest = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewPendingRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Enabled = False
        Me.Label35.Location = New System.Drawing.Point(770, 385)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(21, 13)
        Me.Label35.TabIndex = 1022
        Me.Label35.Text = "ID:"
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
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Enabled = False
        Me.Label34.Location = New System.Drawing.Point(484, 385)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(21, 13)
        Me.Label34.TabIndex = 1021
        Me.Label34.Text = "ID:"
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Enabled = False
        Me.Label33.Location = New System.Drawing.Point(199, 386)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(21, 13)
        Me.Label33.TabIndex = 1020
        Me.Label33.Text = "ID:"
        '
        'TextBoxCutomerID
        '
        Me.TextBoxCutomerID.Location = New System.Drawing.Point(756, 64)
        Me.TextBoxCutomerID.Name = "TextBoxCutomerID"
        Me.TextBoxCutomerID.Size = New System.Drawing.Size(57, 20)
        Me.TextBoxCutomerID.TabIndex = 1019
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label31.Location = New System.Drawing.Point(1, 474)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(861, 3)
        Me.Label31.TabIndex = 1018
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
        Me.DataGridView2.Location = New System.Drawing.Point(862, 182)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(363, 293)
        Me.DataGridView2.TabIndex = 1016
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
        Me.GroupBox2.Location = New System.Drawing.Point(862, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(363, 74)
        Me.GroupBox2.TabIndex = 1017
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
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Enabled = False
        Me.Label26.Location = New System.Drawing.Point(581, 453)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 13)
        Me.Label26.TabIndex = 1015
        Me.Label26.Text = "Company:"
        '
        'TextBoxAuthorizedByDepartment
        '
        Me.TextBoxAuthorizedByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAuthorizedByDepartment.Enabled = False
        Me.TextBoxAuthorizedByDepartment.Location = New System.Drawing.Point(649, 449)
        Me.TextBoxAuthorizedByDepartment.Name = "TextBoxAuthorizedByDepartment"
        Me.TextBoxAuthorizedByDepartment.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxAuthorizedByDepartment.TabIndex = 1014
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Enabled = False
        Me.Label27.Location = New System.Drawing.Point(295, 453)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 13)
        Me.Label27.TabIndex = 1013
        Me.Label27.Text = "Department:"
        '
        'TextBoxCheckedByDepartment
        '
        Me.TextBoxCheckedByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCheckedByDepartment.Enabled = False
        Me.TextBoxCheckedByDepartment.Location = New System.Drawing.Point(363, 449)
        Me.TextBoxCheckedByDepartment.Name = "TextBoxCheckedByDepartment"
        Me.TextBoxCheckedByDepartment.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxCheckedByDepartment.TabIndex = 1012
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Enabled = False
        Me.Label28.Location = New System.Drawing.Point(8, 453)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 13)
        Me.Label28.TabIndex = 1011
        Me.Label28.Text = "Department:"
        '
        'TextBoxIssuedByDepartment
        '
        Me.TextBoxIssuedByDepartment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxIssuedByDepartment.Enabled = False
        Me.TextBoxIssuedByDepartment.Location = New System.Drawing.Point(76, 449)
        Me.TextBoxIssuedByDepartment.Name = "TextBoxIssuedByDepartment"
        Me.TextBoxIssuedByDepartment.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxIssuedByDepartment.TabIndex = 1010
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Enabled = False
        Me.Label25.Location = New System.Drawing.Point(581, 431)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 13)
        Me.Label25.TabIndex = 1009
        Me.Label25.Text = "Designation:"
        '
        'TextBoxAuthorizedByDesignation
        '
        Me.TextBoxAuthorizedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAuthorizedByDesignation.Enabled = False
        Me.TextBoxAuthorizedByDesignation.Location = New System.Drawing.Point(649, 427)
        Me.TextBoxAuthorizedByDesignation.Name = "TextBoxAuthorizedByDesignation"
        Me.TextBoxAuthorizedByDesignation.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxAuthorizedByDesignation.TabIndex = 1008
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Enabled = False
        Me.Label24.Location = New System.Drawing.Point(295, 431)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 13)
        Me.Label24.TabIndex = 1007
        Me.Label24.Text = "Designation:"
        '
        'TextBoxCheckedByDesignation
        '
        Me.TextBoxCheckedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCheckedByDesignation.Enabled = False
        Me.TextBoxCheckedByDesignation.Location = New System.Drawing.Point(363, 427)
        Me.TextBoxCheckedByDesignation.Name = "TextBoxCheckedByDesignation"
        Me.TextBoxCheckedByDesignation.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxCheckedByDesignation.TabIndex = 1006
        '
        'ComboBoxAuthorizedBy
        '
        Me.ComboBoxAuthorizedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxAuthorizedBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxAuthorizedBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxAuthorizedBy.Enabled = False
        Me.ComboBoxAuthorizedBy.FormattingEnabled = True
        Me.ComboBoxAuthorizedBy.Location = New System.Drawing.Point(584, 404)
        Me.ComboBoxAuthorizedBy.Name = "ComboBoxAuthorizedBy"
        Me.ComboBoxAuthorizedBy.Size = New System.Drawing.Size(270, 21)
        Me.ComboBoxAuthorizedBy.TabIndex = 1005
        '
        'ComboBoxCheckedBy
        '
        Me.ComboBoxCheckedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxCheckedBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCheckedBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCheckedBy.Enabled = False
        Me.ComboBoxCheckedBy.FormattingEnabled = True
        Me.ComboBoxCheckedBy.Location = New System.Drawing.Point(298, 404)
        Me.ComboBoxCheckedBy.Name = "ComboBoxCheckedBy"
        Me.ComboBoxCheckedBy.Size = New System.Drawing.Size(270, 21)
        Me.ComboBoxCheckedBy.TabIndex = 1004
        '
        'ComboBoxIssuedBy
        '
        Me.ComboBoxIssuedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxIssuedBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxIssuedBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxIssuedBy.Enabled = False
        Me.ComboBoxIssuedBy.FormattingEnabled = True
        Me.ComboBoxIssuedBy.Location = New System.Drawing.Point(11, 404)
        Me.ComboBoxIssuedBy.Name = "ComboBoxIssuedBy"
        Me.ComboBoxIssuedBy.Size = New System.Drawing.Size(270, 21)
        Me.ComboBoxIssuedBy.TabIndex = 1003
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Enabled = False
        Me.Label23.Location = New System.Drawing.Point(8, 431)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 13)
        Me.Label23.TabIndex = 1002
        Me.Label23.Text = "Designation:"
        '
        'TextBoxIssuedByID
        '
        Me.TextBoxIssuedByID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxIssuedByID.Enabled = False
        Me.TextBoxIssuedByID.Location = New System.Drawing.Point(224, 382)
        Me.TextBoxIssuedByID.Name = "TextBoxIssuedByID"
        Me.TextBoxIssuedByID.Size = New System.Drawing.Size(57, 20)
        Me.TextBoxIssuedByID.TabIndex = 1001
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(415, 136)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 1000
        Me.Label22.Text = "Designation:"
        '
        'TextBoxAttentionDesignation
        '
        Me.TextBoxAttentionDesignation.Location = New System.Drawing.Point(486, 132)
        Me.TextBoxAttentionDesignation.Name = "TextBoxAttentionDesignation"
        Me.TextBoxAttentionDesignation.Size = New System.Drawing.Size(198, 20)
        Me.TextBoxAttentionDesignation.TabIndex = 999
        '
        'ComboBoxAttention
        '
        Me.ComboBoxAttention.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxAttention.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxAttention.FormattingEnabled = True
        Me.ComboBoxAttention.Location = New System.Drawing.Point(92, 131)
        Me.ComboBoxAttention.Name = "ComboBoxAttention"
        Me.ComboBoxAttention.Size = New System.Drawing.Size(313, 21)
        Me.ComboBoxAttention.TabIndex = 998
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 135)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 13)
        Me.Label21.TabIndex = 997
        Me.Label21.Text = "Attention:"
        '
        'ComboBoxInvoiceTo
        '
        Me.ComboBoxInvoiceTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxInvoiceTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxInvoiceTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInvoiceTo.FormattingEnabled = True
        Me.ComboBoxInvoiceTo.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        Me.ComboBoxInvoiceTo.Location = New System.Drawing.Point(206, 64)
        Me.ComboBoxInvoiceTo.Name = "ComboBoxInvoiceTo"
        Me.ComboBoxInvoiceTo.Size = New System.Drawing.Size(544, 21)
        Me.ComboBoxInvoiceTo.TabIndex = 965
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxLocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocation.Enabled = False
        Me.ComboBoxLocation.FormattingEnabled = True
        Me.ComboBoxLocation.Location = New System.Drawing.Point(354, 7)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(396, 21)
        Me.ComboBoxLocation.Sorted = True
        Me.ComboBoxLocation.TabIndex = 993
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Location = New System.Drawing.Point(297, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 992
        Me.Label15.Text = "Location:"
        '
        'ComboBoxCustomerType
        '
        Me.ComboBoxCustomerType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCustomerType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCustomerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCustomerType.FormattingEnabled = True
        Me.ComboBoxCustomerType.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        Me.ComboBoxCustomerType.Location = New System.Drawing.Point(92, 64)
        Me.ComboBoxCustomerType.Name = "ComboBoxCustomerType"
        Me.ComboBoxCustomerType.Size = New System.Drawing.Size(108, 21)
        Me.ComboBoxCustomerType.TabIndex = 996
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 13)
        Me.Label18.TabIndex = 995
        Me.Label18.Text = "Customer:"
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(756, 7)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(93, 22)
        Me.ButtonClear.TabIndex = 994
        Me.ButtonClear.Text = "Clear Form"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Location = New System.Drawing.Point(8, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 990
        Me.Label16.Text = "Branch:"
        '
        'DateTimePickerDueDate
        '
        Me.DateTimePickerDueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerDueDate.Location = New System.Drawing.Point(515, 311)
        Me.DateTimePickerDueDate.Name = "DateTimePickerDueDate"
        Me.DateTimePickerDueDate.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerDueDate.TabIndex = 986
        '
        'ComboBoxBranch
        '
        Me.ComboBoxBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBranch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBranch.Enabled = False
        Me.ComboBoxBranch.FormattingEnabled = True
        Me.ComboBoxBranch.Location = New System.Drawing.Point(92, 7)
        Me.ComboBoxBranch.Name = "ComboBoxBranch"
        Me.ComboBoxBranch.Size = New System.Drawing.Size(199, 21)
        Me.ComboBoxBranch.Sorted = True
        Me.ComboBoxBranch.TabIndex = 991
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(861, 498)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 989
        Me.Label1.Text = "Invoice Number:"
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(959, 494)
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(108, 20)
        Me.TextBoxInvoiceNumber.TabIndex = 988
        '
        'ButtonShowInvoice
        '
        Me.ButtonShowInvoice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShowInvoice.Location = New System.Drawing.Point(1088, 487)
        Me.ButtonShowInvoice.Name = "ButtonShowInvoice"
        Me.ButtonShowInvoice.Size = New System.Drawing.Size(134, 29)
        Me.ButtonShowInvoice.TabIndex = 987
        Me.ButtonShowInvoice.Text = "Show Invoice"
        Me.ButtonShowInvoice.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(450, 315)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 13)
        Me.Label11.TabIndex = 985
        Me.Label11.Text = "Due Date:"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(272, 315)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 984
        Me.Label10.Text = "Currency:"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Currency"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Issue Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.Width = 250
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(581, 386)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 981
        Me.Label7.Text = "Authorized By:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(296, 386)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 980
        Me.Label6.Text = "Checked By:"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 386)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 979
        Me.Label4.Text = "Issued By:"
        '
        'TextBoxCheckedByID
        '
        Me.TextBoxCheckedByID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCheckedByID.Enabled = False
        Me.TextBoxCheckedByID.Location = New System.Drawing.Point(511, 382)
        Me.TextBoxCheckedByID.Name = "TextBoxCheckedByID"
        Me.TextBoxCheckedByID.Size = New System.Drawing.Size(57, 20)
        Me.TextBoxCheckedByID.TabIndex = 978
        '
        'TextBoxAuthorizedByID
        '
        Me.TextBoxAuthorizedByID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAuthorizedByID.Enabled = False
        Me.TextBoxAuthorizedByID.Location = New System.Drawing.Point(797, 382)
        Me.TextBoxAuthorizedByID.Name = "TextBoxAuthorizedByID"
        Me.TextBoxAuthorizedByID.Size = New System.Drawing.Size(57, 20)
        Me.TextBoxAuthorizedByID.TabIndex = 977
        '
        'TextBoxIssuedByDesignation
        '
        Me.TextBoxIssuedByDesignation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxIssuedByDesignation.Enabled = False
        Me.TextBoxIssuedByDesignation.Location = New System.Drawing.Point(76, 427)
        Me.TextBoxIssuedByDesignation.Name = "TextBoxIssuedByDesignation"
        Me.TextBoxIssuedByDesignation.Size = New System.Drawing.Size(205, 20)
        Me.TextBoxIssuedByDesignation.TabIndex = 976
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Particulars"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 250
        '
        'Remarks
        '
        DataGridViewCellStyle3.Format = "0.00"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle3
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.Width = 120
        '
        'Amount
        '
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.Width = 80
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 975
        Me.Label3.Text = "Invoice Date:"
        '
        'Sector
        '
        Me.Sector.HeaderText = "Sector"
        Me.Sector.Name = "Sector"
        Me.Sector.Width = 80
        '
        'PassengerName
        '
        Me.PassengerName.HeaderText = "Passenger Name"
        Me.PassengerName.Name = "PassengerName"
        Me.PassengerName.Width = 120
        '
        'TextBoxNote
        '
        Me.TextBoxNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNote.Location = New System.Drawing.Point(54, 352)
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.TextBoxNote.Size = New System.Drawing.Size(798, 20)
        Me.TextBoxNote.TabIndex = 970
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 93)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 968
        Me.Label17.Text = "Address:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 355)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 967
        Me.Label5.Text = "Note:"
        '
        'DateTimePickerInvoiceDate
        '
        Me.DateTimePickerInvoiceDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePickerInvoiceDate.Location = New System.Drawing.Point(92, 38)
        Me.DateTimePickerInvoiceDate.Name = "DateTimePickerInvoiceDate"
        Me.DateTimePickerInvoiceDate.Size = New System.Drawing.Size(108, 20)
        Me.DateTimePickerInvoiceDate.TabIndex = 966
        '
        'TicketNumber
        '
        Me.TicketNumber.HeaderText = "Ticket No"
        Me.TicketNumber.Name = "TicketNumber"
        '
        'PNR
        '
        Me.PNR.HeaderText = "PNR"
        Me.PNR.Name = "PNR"
        Me.PNR.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PNR.Width = 80
        '
        'IssueDate
        '
        Me.IssueDate.HeaderText = "Issue Date"
        Me.IssueDate.Name = "IssueDate"
        Me.IssueDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IssueDate.Width = 120
        '
        'TextBoxGrandTotal
        '
        Me.TextBoxGrandTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxGrandTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGrandTotal.Location = New System.Drawing.Point(702, 311)
        Me.TextBoxGrandTotal.Name = "TextBoxGrandTotal"
        Me.TextBoxGrandTotal.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxGrandTotal.TabIndex = 974
        Me.TextBoxGrandTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(616, 315)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 973
        Me.Label2.Text = "Grand Total:"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(686, 487)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(73, 35)
        Me.ButtonSave.TabIndex = 972
        Me.ButtonSave.Text = "&Update Invoice"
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
        Me.DataGridView1.Location = New System.Drawing.Point(8, 239)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(847, 65)
        Me.DataGridView1.TabIndex = 971
        '
        'PassengerClass
        '
        Me.PassengerClass.HeaderText = "Class"
        Me.PassengerClass.Name = "PassengerClass"
        Me.PassengerClass.Width = 80
        '
        'TextBoxInvoiceToAddress
        '
        Me.TextBoxInvoiceToAddress.Location = New System.Drawing.Point(92, 89)
        Me.TextBoxInvoiceToAddress.Multiline = True
        Me.TextBoxInvoiceToAddress.Name = "TextBoxInvoiceToAddress"
        Me.TextBoxInvoiceToAddress.Size = New System.Drawing.Size(658, 36)
        Me.TextBoxInvoiceToAddress.TabIndex = 969
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'ComboboxCurrency
        '
        Me.ComboboxCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboboxCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboboxCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboboxCurrency.FormattingEnabled = True
        Me.ComboboxCurrency.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        Me.ComboboxCurrency.Location = New System.Drawing.Point(335, 311)
        Me.ComboboxCurrency.Name = "ComboboxCurrency"
        Me.ComboboxCurrency.Size = New System.Drawing.Size(108, 21)
        Me.ComboboxCurrency.TabIndex = 983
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
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Unit/kg"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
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
        Me.GroupBox1.Location = New System.Drawing.Point(5, 153)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(850, 76)
        Me.GroupBox1.TabIndex = 982
        Me.GroupBox1.TabStop = False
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
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Conversion"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 140
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn7.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'ButtonLoadInvoice
        '
        Me.ButtonLoadInvoice.Location = New System.Drawing.Point(756, 35)
        Me.ButtonLoadInvoice.Name = "ButtonLoadInvoice"
        Me.ButtonLoadInvoice.Size = New System.Drawing.Size(93, 22)
        Me.ButtonLoadInvoice.TabIndex = 1023
        Me.ButtonLoadInvoice.Text = "Load Invoice"
        Me.ButtonLoadInvoice.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(544, 40)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(85, 13)
        Me.Label41.TabIndex = 1025
        Me.Label41.Text = "Invoice Number:"
        '
        'TextBoxInvoiceNoLoad
        '
        Me.TextBoxInvoiceNoLoad.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxInvoiceNoLoad.Location = New System.Drawing.Point(642, 36)
        Me.TextBoxInvoiceNoLoad.Name = "TextBoxInvoiceNoLoad"
        Me.TextBoxInvoiceNoLoad.Size = New System.Drawing.Size(108, 20)
        Me.TextBoxInvoiceNoLoad.TabIndex = 1024
        '
        'TextBoxInvNo
        '
        Me.TextBoxInvNo.Enabled = False
        Me.TextBoxInvNo.Location = New System.Drawing.Point(206, 38)
        Me.TextBoxInvNo.Name = "TextBoxInvNo"
        Me.TextBoxInvNo.Size = New System.Drawing.Size(108, 20)
        Me.TextBoxInvNo.TabIndex = 1026
        '
        'ButtonClearInv
        '
        Me.ButtonClearInv.Location = New System.Drawing.Point(319, 37)
        Me.ButtonClearInv.Name = "ButtonClearInv"
        Me.ButtonClearInv.Size = New System.Drawing.Size(74, 22)
        Me.ButtonClearInv.TabIndex = 1027
        Me.ButtonClearInv.Text = "Clear"
        Me.ButtonClearInv.UseVisualStyleBackColor = True
        '
        'ButtonVoid
        '
        Me.ButtonVoid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonVoid.Location = New System.Drawing.Point(627, 487)
        Me.ButtonVoid.Name = "ButtonVoid"
        Me.ButtonVoid.Size = New System.Drawing.Size(57, 35)
        Me.ButtonVoid.TabIndex = 1028
        Me.ButtonVoid.Text = "&Void Invoice"
        Me.ButtonVoid.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(379, 489)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(72, 13)
        Me.Label42.TabIndex = 1029
        Me.Label42.Text = "Edit/Void For:"
        '
        'TextBoxEditFor
        '
        Me.TextBoxEditFor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEditFor.Location = New System.Drawing.Point(453, 487)
        Me.TextBoxEditFor.Multiline = True
        Me.TextBoxEditFor.Name = "TextBoxEditFor"
        Me.TextBoxEditFor.Size = New System.Drawing.Size(168, 35)
        Me.TextBoxEditFor.TabIndex = 1030
        '
        'DataGridViewPendingRequest
        '
        Me.DataGridViewPendingRequest.AllowUserToAddRows = False
        Me.DataGridViewPendingRequest.AllowUserToDeleteRows = False
        Me.DataGridViewPendingRequest.AllowUserToOrderColumns = True
        Me.DataGridViewPendingRequest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPendingRequest.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewPendingRequest.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPendingRequest.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.RequestFor, Me.RequestBy})
        Me.DataGridViewPendingRequest.Location = New System.Drawing.Point(862, 84)
        Me.DataGridViewPendingRequest.Name = "DataGridViewPendingRequest"
        Me.DataGridViewPendingRequest.Size = New System.Drawing.Size(363, 97)
        Me.DataGridViewPendingRequest.TabIndex = 1031
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        '
        'RequestFor
        '
        Me.RequestFor.HeaderText = "Request For"
        Me.RequestFor.Name = "RequestFor"
        Me.RequestFor.Width = 200
        '
        'RequestBy
        '
        Me.RequestBy.HeaderText = "Request By"
        Me.RequestBy.Name = "RequestBy"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Location = New System.Drawing.Point(761, 487)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(73, 35)
        Me.ButtonCancel.TabIndex = 1032
        Me.ButtonCancel.Text = "&Cancel Request"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'Airline_CreateInvoiceEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1227, 528)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.DataGridViewPendingRequest)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.TextBoxEditFor)
        Me.Controls.Add(Me.ButtonVoid)
        Me.Controls.Add(Me.ButtonClearInv)
        Me.Controls.Add(Me.TextBoxInvNo)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.TextBoxInvoiceNoLoad)
        Me.Controls.Add(Me.ButtonLoadInvoice)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TextBoxCutomerID)
        Me.Controls.Add(Me.Label31)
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
        Me.Controls.Add(Me.ComboBoxLocation)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ComboBoxCustomerType)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DateTimePickerDueDate)
        Me.Controls.Add(Me.ComboBoxBranch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.ButtonShowInvoice)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxCheckedByID)
        Me.Controls.Add(Me.TextBoxAuthorizedByID)
        Me.Controls.Add(Me.TextBoxIssuedByDesignation)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxNote)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DateTimePickerInvoiceDate)
        Me.Controls.Add(Me.TextBoxGrandTotal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxInvoiceToAddress)
        Me.Controls.Add(Me.ComboboxCurrency)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Airline_CreateInvoiceEdit"
        Me.Text = "Create Invoice Edit"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridViewPendingRequest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
