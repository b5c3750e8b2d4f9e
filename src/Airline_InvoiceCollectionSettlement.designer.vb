Partial Class Airline_InvoiceCollectionSettlement
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle196 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle197 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle198 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle199 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle200 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle201 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle202 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle203 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle204 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle205 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle206 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle207 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle208 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle209 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle210 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle211 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle212 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle213 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle214 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle215 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle216 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle217 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle218 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle219 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle220 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle221 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle222 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle223 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle224 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle225 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonShowPaymentRecords = New System.Windows.Forms.Button()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.ComboBoxCustomerName = New System.Windows.Forms.ComboBox()
        Me.LabelID = New System.Windows.Forms.Label()
        Me.ComboboxReceiveFromType = New System.Windows.Forms.ComboBox()
        Me.DataGridViewPayments = New System.Windows.Forms.DataGridView()
        Me.Settle = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReceiptNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveFromType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveFromID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Branch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PSSRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PNR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CashPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreviousSettle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentSettleAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Balance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPaymentMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPaymentDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlightNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelUnsetteledAmount = New System.Windows.Forms.Label()
        Me.LabelPaymentHead5 = New System.Windows.Forms.Label()
        Me.LabelSetteledAmount = New System.Windows.Forms.Label()
        Me.LabelPaymentHead4 = New System.Windows.Forms.Label()
        Me.LabelTotalDue = New System.Windows.Forms.Label()
        Me.LabelPaymentHead3 = New System.Windows.Forms.Label()
        Me.LabelTotalPaymentReceive = New System.Windows.Forms.Label()
        Me.LabelPaymentHead2 = New System.Windows.Forms.Label()
        Me.LabelTotalInvoiceAmount = New System.Windows.Forms.Label()
        Me.LabelPaymentHead1 = New System.Windows.Forms.Label()
        Me.DataGridViewInvoice = New System.Windows.Forms.DataGridView()
        Me.InvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreviousInvoiceSettle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SettlementInvoiceAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnsettlementInvoiceAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SettlementInvoiceRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceEntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonSettlementReport = New System.Windows.Forms.Button()
        Me.DataGridViewInvoiceItems = New System.Windows.Forms.DataGridView()
        Me.ItemInvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TicketNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PassengerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemPNR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PreviousSettleItemAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SettleItemAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnsettleAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SettlementItemRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonCustomerOutstandingReport = New System.Windows.Forms.Button()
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
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        CType(Me.DataGridViewPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewInvoiceItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label10.Location = New System.Drawing.Point(3, 458)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(767, 3)
        Me.Label10.TabIndex = 1000
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.Location = New System.Drawing.Point(768, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 514)
        Me.Label16.TabIndex = 992
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxLocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLocation.Enabled = False
        Me.ComboBoxLocation.FormattingEnabled = True
        Me.ComboBoxLocation.Location = New System.Drawing.Point(356, 8)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(396, 21)
        Me.ComboBoxLocation.Sorted = True
        Me.ComboBoxLocation.TabIndex = 985
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label4.Location = New System.Drawing.Point(3, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(766, 3)
        Me.Label4.TabIndex = 984
        '
        'ButtonShowPaymentRecords
        '
        Me.ButtonShowPaymentRecords.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowPaymentRecords.Location = New System.Drawing.Point(6, 76)
        Me.ButtonShowPaymentRecords.Name = "ButtonShowPaymentRecords"
        Me.ButtonShowPaymentRecords.Size = New System.Drawing.Size(135, 29)
        Me.ButtonShowPaymentRecords.TabIndex = 278
        Me.ButtonShowPaymentRecords.Text = "Show Payment Records"
        Me.ButtonShowPaymentRecords.UseVisualStyleBackColor = True
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(438, 79)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDateTo.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(406, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.TabIndex = 238
        Me.Label18.Text = "To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(292, 79)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(102, 22)
        Me.DateTimePickerDateFrom.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(253, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 16)
        Me.Label19.TabIndex = 232
        Me.Label19.Text = "From"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonSave.Location = New System.Drawing.Point(638, 468)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(124, 33)
        Me.ButtonSave.TabIndex = 991
        Me.ButtonSave.Text = "Save "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Location = New System.Drawing.Point(299, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 983
        Me.Label2.Text = "Location:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Location = New System.Drawing.Point(16, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 965
        Me.Label8.Text = "Branch:"
        '
        'ComboBoxBranch
        '
        Me.ComboBoxBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBranch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBranch.Enabled = False
        Me.ComboBoxBranch.FormattingEnabled = True
        Me.ComboBoxBranch.Location = New System.Drawing.Point(94, 8)
        Me.ComboBoxBranch.Name = "ComboBoxBranch"
        Me.ComboBoxBranch.Size = New System.Drawing.Size(199, 21)
        Me.ComboBoxBranch.Sorted = True
        Me.ComboBoxBranch.TabIndex = 966
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Location = New System.Drawing.Point(16, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 972
        Me.Label13.Text = "Customer:"
        '
        'TextBoxCode
        '
        Me.TextBoxCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(558, 40)
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(61, 21)
        Me.TextBoxCode.TabIndex = 1040
        Me.TextBoxCode.Visible = False
        '
        'ComboBoxCustomerName
        '
        Me.ComboBoxCustomerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCustomerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCustomerName.FormattingEnabled = True
        Me.ComboBoxCustomerName.Location = New System.Drawing.Point(201, 40)
        Me.ComboBoxCustomerName.Name = "ComboBoxCustomerName"
        Me.ComboBoxCustomerName.Size = New System.Drawing.Size(326, 21)
        Me.ComboBoxCustomerName.Sorted = True
        Me.ComboBoxCustomerName.TabIndex = 1039
        '
        'LabelID
        '
        Me.LabelID.AutoSize = True
        Me.LabelID.BackColor = System.Drawing.SystemColors.Control
        Me.LabelID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID.Location = New System.Drawing.Point(533, 44)
        Me.LabelID.Name = "LabelID"
        Me.LabelID.Size = New System.Drawing.Size(21, 13)
        Me.LabelID.TabIndex = 1041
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
        Me.ComboboxReceiveFromType.Location = New System.Drawing.Point(95, 40)
        Me.ComboboxReceiveFromType.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboboxReceiveFromType.Name = "ComboboxReceiveFromType"
        Me.ComboboxReceiveFromType.Size = New System.Drawing.Size(99, 21)
        Me.ComboboxReceiveFromType.Sorted = True
        Me.ComboboxReceiveFromType.TabIndex = 1042
        '
        'DataGridViewPayments
        '
        Me.DataGridViewPayments.AllowUserToAddRows = False
        Me.DataGridViewPayments.AllowUserToDeleteRows = False
        Me.DataGridViewPayments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPayments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPayments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Settle, Me.ReceiptNo, Me.ReceiveDate, Me.ReceiveFromType, Me.ReceiveFromID, Me.ReceiveFrom, Me.Branch, Me.PSSRefNo, Me.PNR, Me.Currency, Me.CashPayment, Me.OtherPayment, Me.ReceiveAmount, Me.PreviousSettle, Me.PaymentSettleAmount, Me.Balance, Me.OtherPaymentMethod, Me.EntryBy, Me.OtherPaymentDetails, Me.Note, Me.InvoiceNumber, Me.FlightNumber})
        Me.DataGridViewPayments.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewPayments.Location = New System.Drawing.Point(5, 410)
        Me.DataGridViewPayments.Name = "DataGridViewPayments"
        Me.DataGridViewPayments.RowHeadersWidth = 51
        Me.DataGridViewPayments.Size = New System.Drawing.Size(759, 44)
        Me.DataGridViewPayments.TabIndex = 1045
        '
        'Settle
        '
        Me.Settle.HeaderText = "Settle"
        Me.Settle.MinimumWidth = 6
        Me.Settle.Name = "Settle"
        Me.Settle.Width = 40
        '
        'ReceiptNo
        '
        Me.ReceiptNo.HeaderText = "Receipt No"
        Me.ReceiptNo.MinimumWidth = 6
        Me.ReceiptNo.Name = "ReceiptNo"
        Me.ReceiptNo.ReadOnly = True
        Me.ReceiptNo.Width = 125
        '
        'ReceiveDate
        '
        DataGridViewCellStyle196.Format = "dd/MM/yyyy"
        Me.ReceiveDate.DefaultCellStyle = DataGridViewCellStyle196
        Me.ReceiveDate.HeaderText = "Receive Date"
        Me.ReceiveDate.MinimumWidth = 6
        Me.ReceiveDate.Name = "ReceiveDate"
        Me.ReceiveDate.ReadOnly = True
        Me.ReceiveDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReceiveDate.Width = 125
        '
        'ReceiveFromType
        '
        Me.ReceiveFromType.HeaderText = "Type"
        Me.ReceiveFromType.MinimumWidth = 6
        Me.ReceiveFromType.Name = "ReceiveFromType"
        Me.ReceiveFromType.Width = 60
        '
        'ReceiveFromID
        '
        Me.ReceiveFromID.HeaderText = "ID"
        Me.ReceiveFromID.MinimumWidth = 6
        Me.ReceiveFromID.Name = "ReceiveFromID"
        Me.ReceiveFromID.Visible = False
        Me.ReceiveFromID.Width = 125
        '
        'ReceiveFrom
        '
        Me.ReceiveFrom.HeaderText = "Name"
        Me.ReceiveFrom.MinimumWidth = 6
        Me.ReceiveFrom.Name = "ReceiveFrom"
        Me.ReceiveFrom.Visible = False
        Me.ReceiveFrom.Width = 200
        '
        'Branch
        '
        Me.Branch.HeaderText = "Branch"
        Me.Branch.MinimumWidth = 6
        Me.Branch.Name = "Branch"
        Me.Branch.Width = 125
        '
        'PSSRefNo
        '
        Me.PSSRefNo.HeaderText = "PSSRefNo"
        Me.PSSRefNo.MinimumWidth = 6
        Me.PSSRefNo.Name = "PSSRefNo"
        Me.PSSRefNo.Visible = False
        Me.PSSRefNo.Width = 125
        '
        'PNR
        '
        Me.PNR.HeaderText = "PNR"
        Me.PNR.MinimumWidth = 6
        Me.PNR.Name = "PNR"
        Me.PNR.Visible = False
        Me.PNR.Width = 125
        '
        'Currency
        '
        Me.Currency.HeaderText = "Currency"
        Me.Currency.MinimumWidth = 6
        Me.Currency.Name = "Currency"
        Me.Currency.Width = 60
        '
        'CashPayment
        '
        DataGridViewCellStyle197.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CashPayment.DefaultCellStyle = DataGridViewCellStyle197
        Me.CashPayment.HeaderText = "Cash Amount"
        Me.CashPayment.MinimumWidth = 6
        Me.CashPayment.Name = "CashPayment"
        Me.CashPayment.Visible = False
        Me.CashPayment.Width = 125
        '
        'OtherPayment
        '
        DataGridViewCellStyle198.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OtherPayment.DefaultCellStyle = DataGridViewCellStyle198
        Me.OtherPayment.HeaderText = "Other Amount"
        Me.OtherPayment.MinimumWidth = 6
        Me.OtherPayment.Name = "OtherPayment"
        Me.OtherPayment.Visible = False
        Me.OtherPayment.Width = 125
        '
        'ReceiveAmount
        '
        DataGridViewCellStyle199.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle199.Format = "N0"
        Me.ReceiveAmount.DefaultCellStyle = DataGridViewCellStyle199
        Me.ReceiveAmount.HeaderText = "Receive Amount"
        Me.ReceiveAmount.MinimumWidth = 6
        Me.ReceiveAmount.Name = "ReceiveAmount"
        Me.ReceiveAmount.Width = 120
        '
        'PreviousSettle
        '
        Me.PreviousSettle.HeaderText = "Previous Settle"
        Me.PreviousSettle.MinimumWidth = 6
        Me.PreviousSettle.Name = "PreviousSettle"
        Me.PreviousSettle.Width = 110
        '
        'PaymentSettleAmount
        '
        DataGridViewCellStyle200.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle200.Format = "N0"
        Me.PaymentSettleAmount.DefaultCellStyle = DataGridViewCellStyle200
        Me.PaymentSettleAmount.HeaderText = "Settle Amount"
        Me.PaymentSettleAmount.MinimumWidth = 6
        Me.PaymentSettleAmount.Name = "PaymentSettleAmount"
        Me.PaymentSettleAmount.Width = 125
        '
        'Balance
        '
        DataGridViewCellStyle201.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle201.Format = "N0"
        Me.Balance.DefaultCellStyle = DataGridViewCellStyle201
        Me.Balance.HeaderText = "Balance"
        Me.Balance.MinimumWidth = 6
        Me.Balance.Name = "Balance"
        Me.Balance.ReadOnly = True
        Me.Balance.Width = 125
        '
        'OtherPaymentMethod
        '
        Me.OtherPaymentMethod.HeaderText = "Payment Method"
        Me.OtherPaymentMethod.MinimumWidth = 6
        Me.OtherPaymentMethod.Name = "OtherPaymentMethod"
        Me.OtherPaymentMethod.Width = 125
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "EntryBy"
        Me.EntryBy.MinimumWidth = 6
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.Width = 125
        '
        'OtherPaymentDetails
        '
        Me.OtherPaymentDetails.HeaderText = "Details"
        Me.OtherPaymentDetails.MinimumWidth = 6
        Me.OtherPaymentDetails.Name = "OtherPaymentDetails"
        Me.OtherPaymentDetails.Visible = False
        Me.OtherPaymentDetails.Width = 125
        '
        'Note
        '
        Me.Note.HeaderText = "Note"
        Me.Note.MinimumWidth = 6
        Me.Note.Name = "Note"
        Me.Note.Width = 125
        '
        'InvoiceNumber
        '
        Me.InvoiceNumber.HeaderText = "Invoice Number"
        Me.InvoiceNumber.MinimumWidth = 6
        Me.InvoiceNumber.Name = "InvoiceNumber"
        Me.InvoiceNumber.Width = 125
        '
        'FlightNumber
        '
        Me.FlightNumber.HeaderText = "Flight Number"
        Me.FlightNumber.MinimumWidth = 6
        Me.FlightNumber.Name = "FlightNumber"
        Me.FlightNumber.Visible = False
        Me.FlightNumber.Width = 125
        '
        'LabelUnsetteledAmount
        '
        Me.LabelUnsetteledAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelUnsetteledAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUnsetteledAmount.ForeColor = System.Drawing.Color.Navy
        Me.LabelUnsetteledAmount.Location = New System.Drawing.Point(776, 338)
        Me.LabelUnsetteledAmount.Name = "LabelUnsetteledAmount"
        Me.LabelUnsetteledAmount.Size = New System.Drawing.Size(160, 13)
        Me.LabelUnsetteledAmount.TabIndex = 1055
        Me.LabelUnsetteledAmount.Text = "0"
        Me.LabelUnsetteledAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPaymentHead5
        '
        Me.LabelPaymentHead5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPaymentHead5.AutoSize = True
        Me.LabelPaymentHead5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPaymentHead5.Location = New System.Drawing.Point(776, 315)
        Me.LabelPaymentHead5.Name = "LabelPaymentHead5"
        Me.LabelPaymentHead5.Size = New System.Drawing.Size(114, 13)
        Me.LabelPaymentHead5.TabIndex = 1054
        Me.LabelPaymentHead5.Text = "Unsetteled Amount"
        '
        'LabelSetteledAmount
        '
        Me.LabelSetteledAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSetteledAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSetteledAmount.ForeColor = System.Drawing.Color.Navy
        Me.LabelSetteledAmount.Location = New System.Drawing.Point(776, 292)
        Me.LabelSetteledAmount.Name = "LabelSetteledAmount"
        Me.LabelSetteledAmount.Size = New System.Drawing.Size(160, 13)
        Me.LabelSetteledAmount.TabIndex = 1053
        Me.LabelSetteledAmount.Text = "0"
        Me.LabelSetteledAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPaymentHead4
        '
        Me.LabelPaymentHead4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPaymentHead4.AutoSize = True
        Me.LabelPaymentHead4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPaymentHead4.Location = New System.Drawing.Point(776, 269)
        Me.LabelPaymentHead4.Name = "LabelPaymentHead4"
        Me.LabelPaymentHead4.Size = New System.Drawing.Size(100, 13)
        Me.LabelPaymentHead4.TabIndex = 1052
        Me.LabelPaymentHead4.Text = "Setteled Amount"
        '
        'LabelTotalDue
        '
        Me.LabelTotalDue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalDue.ForeColor = System.Drawing.Color.Navy
        Me.LabelTotalDue.Location = New System.Drawing.Point(776, 245)
        Me.LabelTotalDue.Name = "LabelTotalDue"
        Me.LabelTotalDue.Size = New System.Drawing.Size(160, 13)
        Me.LabelTotalDue.TabIndex = 1051
        Me.LabelTotalDue.Text = "0"
        Me.LabelTotalDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPaymentHead3
        '
        Me.LabelPaymentHead3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPaymentHead3.AutoSize = True
        Me.LabelPaymentHead3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPaymentHead3.Location = New System.Drawing.Point(776, 222)
        Me.LabelPaymentHead3.Name = "LabelPaymentHead3"
        Me.LabelPaymentHead3.Size = New System.Drawing.Size(63, 13)
        Me.LabelPaymentHead3.TabIndex = 1050
        Me.LabelPaymentHead3.Text = "Total Due"
        '
        'LabelTotalPaymentReceive
        '
        Me.LabelTotalPaymentReceive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalPaymentReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalPaymentReceive.ForeColor = System.Drawing.Color.Navy
        Me.LabelTotalPaymentReceive.Location = New System.Drawing.Point(776, 199)
        Me.LabelTotalPaymentReceive.Name = "LabelTotalPaymentReceive"
        Me.LabelTotalPaymentReceive.Size = New System.Drawing.Size(160, 13)
        Me.LabelTotalPaymentReceive.TabIndex = 1049
        Me.LabelTotalPaymentReceive.Text = "0"
        Me.LabelTotalPaymentReceive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPaymentHead2
        '
        Me.LabelPaymentHead2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPaymentHead2.AutoSize = True
        Me.LabelPaymentHead2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPaymentHead2.Location = New System.Drawing.Point(776, 176)
        Me.LabelPaymentHead2.Name = "LabelPaymentHead2"
        Me.LabelPaymentHead2.Size = New System.Drawing.Size(139, 13)
        Me.LabelPaymentHead2.TabIndex = 1048
        Me.LabelPaymentHead2.Text = "Total Payment Receive"
        '
        'LabelTotalInvoiceAmount
        '
        Me.LabelTotalInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalInvoiceAmount.ForeColor = System.Drawing.Color.Navy
        Me.LabelTotalInvoiceAmount.Location = New System.Drawing.Point(776, 153)
        Me.LabelTotalInvoiceAmount.Name = "LabelTotalInvoiceAmount"
        Me.LabelTotalInvoiceAmount.Size = New System.Drawing.Size(160, 13)
        Me.LabelTotalInvoiceAmount.TabIndex = 1047
        Me.LabelTotalInvoiceAmount.Text = "0"
        Me.LabelTotalInvoiceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPaymentHead1
        '
        Me.LabelPaymentHead1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPaymentHead1.AutoSize = True
        Me.LabelPaymentHead1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPaymentHead1.Location = New System.Drawing.Point(776, 130)
        Me.LabelPaymentHead1.Name = "LabelPaymentHead1"
        Me.LabelPaymentHead1.Size = New System.Drawing.Size(128, 13)
        Me.LabelPaymentHead1.TabIndex = 1046
        Me.LabelPaymentHead1.Text = "Total Invoice Amount"
        '
        'DataGridViewInvoice
        '
        Me.DataGridViewInvoice.AllowUserToAddRows = False
        Me.DataGridViewInvoice.AllowUserToDeleteRows = False
        Me.DataGridViewInvoice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewInvoice.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewInvoice.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceNo, Me.InvoiceDate, Me.InvoiceAmount, Me.PreviousInvoiceSettle, Me.SettlementInvoiceAmount, Me.UnsettlementInvoiceAmount, Me.SettlementInvoiceRemarks, Me.InvoiceTo, Me.InvoiceCurrency, Me.InvoiceNote, Me.InvoiceEntryBy, Me.EntryOn, Me.InvoiceBranch, Me.dgvLocation})
        Me.DataGridViewInvoice.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewInvoice.Location = New System.Drawing.Point(5, 109)
        Me.DataGridViewInvoice.Name = "DataGridViewInvoice"
        Me.DataGridViewInvoice.RowHeadersWidth = 51
        Me.DataGridViewInvoice.Size = New System.Drawing.Size(759, 149)
        Me.DataGridViewInvoice.TabIndex = 1056
        '
        'InvoiceNo
        '
        Me.InvoiceNo.HeaderText = "Invoice No."
        Me.InvoiceNo.MinimumWidth = 6
        Me.InvoiceNo.Name = "InvoiceNo"
        Me.InvoiceNo.ReadOnly = True
        Me.InvoiceNo.Width = 125
        '
        'InvoiceDate
        '
        DataGridViewCellStyle202.Format = "dd/MM/yyyy"
        Me.InvoiceDate.DefaultCellStyle = DataGridViewCellStyle202
        Me.InvoiceDate.HeaderText = "Invoice Date"
        Me.InvoiceDate.MinimumWidth = 6
        Me.InvoiceDate.Name = "InvoiceDate"
        Me.InvoiceDate.ReadOnly = True
        Me.InvoiceDate.Width = 125
        '
        'InvoiceAmount
        '
        DataGridViewCellStyle203.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle203.Format = "N0"
        Me.InvoiceAmount.DefaultCellStyle = DataGridViewCellStyle203
        Me.InvoiceAmount.HeaderText = "Invoice Amount"
        Me.InvoiceAmount.MinimumWidth = 6
        Me.InvoiceAmount.Name = "InvoiceAmount"
        Me.InvoiceAmount.ReadOnly = True
        Me.InvoiceAmount.Width = 120
        '
        'PreviousInvoiceSettle
        '
        DataGridViewCellStyle204.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle204.Format = "N0"
        Me.PreviousInvoiceSettle.DefaultCellStyle = DataGridViewCellStyle204
        Me.PreviousInvoiceSettle.HeaderText = "Previous Settle"
        Me.PreviousInvoiceSettle.MinimumWidth = 6
        Me.PreviousInvoiceSettle.Name = "PreviousInvoiceSettle"
        Me.PreviousInvoiceSettle.ReadOnly = True
        Me.PreviousInvoiceSettle.Width = 110
        '
        'SettlementInvoiceAmount
        '
        DataGridViewCellStyle205.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle205.Format = "N0"
        Me.SettlementInvoiceAmount.DefaultCellStyle = DataGridViewCellStyle205
        Me.SettlementInvoiceAmount.HeaderText = "Settle Amount"
        Me.SettlementInvoiceAmount.MinimumWidth = 6
        Me.SettlementInvoiceAmount.Name = "SettlementInvoiceAmount"
        Me.SettlementInvoiceAmount.ReadOnly = True
        Me.SettlementInvoiceAmount.Width = 125
        '
        'UnsettlementInvoiceAmount
        '
        DataGridViewCellStyle206.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle206.Format = "N0"
        Me.UnsettlementInvoiceAmount.DefaultCellStyle = DataGridViewCellStyle206
        Me.UnsettlementInvoiceAmount.HeaderText = "Unsettle Amount"
        Me.UnsettlementInvoiceAmount.MinimumWidth = 6
        Me.UnsettlementInvoiceAmount.Name = "UnsettlementInvoiceAmount"
        Me.UnsettlementInvoiceAmount.ReadOnly = True
        Me.UnsettlementInvoiceAmount.Width = 110
        '
        'SettlementInvoiceRemarks
        '
        Me.SettlementInvoiceRemarks.HeaderText = "Remarks"
        Me.SettlementInvoiceRemarks.MinimumWidth = 6
        Me.SettlementInvoiceRemarks.Name = "SettlementInvoiceRemarks"
        Me.SettlementInvoiceRemarks.Width = 125
        '
        'InvoiceTo
        '
        Me.InvoiceTo.HeaderText = "InvoiceTo"
        Me.InvoiceTo.MinimumWidth = 6
        Me.InvoiceTo.Name = "InvoiceTo"
        Me.InvoiceTo.ReadOnly = True
        Me.InvoiceTo.Width = 125
        '
        'InvoiceCurrency
        '
        Me.InvoiceCurrency.HeaderText = "Currency"
        Me.InvoiceCurrency.MinimumWidth = 6
        Me.InvoiceCurrency.Name = "InvoiceCurrency"
        Me.InvoiceCurrency.ReadOnly = True
        Me.InvoiceCurrency.Width = 80
        '
        'InvoiceNote
        '
        Me.InvoiceNote.HeaderText = "Note"
        Me.InvoiceNote.MinimumWidth = 6
        Me.InvoiceNote.Name = "InvoiceNote"
        Me.InvoiceNote.ReadOnly = True
        Me.InvoiceNote.Width = 125
        '
        'InvoiceEntryBy
        '
        Me.InvoiceEntryBy.HeaderText = "EntryBy"
        Me.InvoiceEntryBy.MinimumWidth = 6
        Me.InvoiceEntryBy.Name = "InvoiceEntryBy"
        Me.InvoiceEntryBy.ReadOnly = True
        Me.InvoiceEntryBy.Width = 125
        '
        'EntryOn
        '
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.MinimumWidth = 6
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.ReadOnly = True
        Me.EntryOn.Width = 125
        '
        'InvoiceBranch
        '
        Me.InvoiceBranch.HeaderText = "Branch"
        Me.InvoiceBranch.MinimumWidth = 6
        Me.InvoiceBranch.Name = "InvoiceBranch"
        Me.InvoiceBranch.ReadOnly = True
        Me.InvoiceBranch.Width = 125
        '
        'dgvLocation
        '
        Me.dgvLocation.HeaderText = "Location"
        Me.dgvLocation.MinimumWidth = 6
        Me.dgvLocation.Name = "dgvLocation"
        Me.dgvLocation.ReadOnly = True
        Me.dgvLocation.Width = 125
        '
        'ButtonSettlementReport
        '
        Me.ButtonSettlementReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSettlementReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonSettlementReport.Location = New System.Drawing.Point(656, 78)
        Me.ButtonSettlementReport.Name = "ButtonSettlementReport"
        Me.ButtonSettlementReport.Size = New System.Drawing.Size(108, 24)
        Me.ButtonSettlementReport.TabIndex = 1057
        Me.ButtonSettlementReport.Text = "Settlement Report"
        Me.ButtonSettlementReport.UseVisualStyleBackColor = True
        '
        'DataGridViewInvoiceItems
        '
        Me.DataGridViewInvoiceItems.AllowUserToAddRows = False
        Me.DataGridViewInvoiceItems.AllowUserToDeleteRows = False
        Me.DataGridViewInvoiceItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewInvoiceItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewInvoiceItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemInvoiceNo, Me.TicketNumber, Me.PassengerName, Me.ItemPNR, Me.ItemAmount, Me.PreviousSettleItemAmount, Me.SettleItemAmount, Me.UnsettleAmount, Me.SettlementItemRemarks})
        Me.DataGridViewInvoiceItems.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewInvoiceItems.Location = New System.Drawing.Point(5, 261)
        Me.DataGridViewInvoiceItems.Name = "DataGridViewInvoiceItems"
        Me.DataGridViewInvoiceItems.RowHeadersWidth = 51
        Me.DataGridViewInvoiceItems.Size = New System.Drawing.Size(759, 147)
        Me.DataGridViewInvoiceItems.TabIndex = 1058
        '
        'ItemInvoiceNo
        '
        Me.ItemInvoiceNo.HeaderText = "Invoice No."
        Me.ItemInvoiceNo.MinimumWidth = 6
        Me.ItemInvoiceNo.Name = "ItemInvoiceNo"
        Me.ItemInvoiceNo.ReadOnly = True
        Me.ItemInvoiceNo.Width = 125
        '
        'TicketNumber
        '
        Me.TicketNumber.HeaderText = "TicketNumber"
        Me.TicketNumber.MinimumWidth = 6
        Me.TicketNumber.Name = "TicketNumber"
        Me.TicketNumber.ReadOnly = True
        Me.TicketNumber.Width = 125
        '
        'PassengerName
        '
        Me.PassengerName.HeaderText = "Passenger Name"
        Me.PassengerName.MinimumWidth = 6
        Me.PassengerName.Name = "PassengerName"
        Me.PassengerName.Width = 120
        '
        'ItemPNR
        '
        Me.ItemPNR.HeaderText = "PNR"
        Me.ItemPNR.MinimumWidth = 6
        Me.ItemPNR.Name = "ItemPNR"
        Me.ItemPNR.ReadOnly = True
        Me.ItemPNR.Width = 125
        '
        'ItemAmount
        '
        DataGridViewCellStyle207.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle207.Format = "N0"
        Me.ItemAmount.DefaultCellStyle = DataGridViewCellStyle207
        Me.ItemAmount.HeaderText = "Amount"
        Me.ItemAmount.MinimumWidth = 6
        Me.ItemAmount.Name = "ItemAmount"
        Me.ItemAmount.ReadOnly = True
        Me.ItemAmount.Width = 120
        '
        'PreviousSettleItemAmount
        '
        DataGridViewCellStyle208.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle208.Format = "N0"
        Me.PreviousSettleItemAmount.DefaultCellStyle = DataGridViewCellStyle208
        Me.PreviousSettleItemAmount.HeaderText = "Previous Settle"
        Me.PreviousSettleItemAmount.MinimumWidth = 6
        Me.PreviousSettleItemAmount.Name = "PreviousSettleItemAmount"
        Me.PreviousSettleItemAmount.Width = 110
        '
        'SettleItemAmount
        '
        DataGridViewCellStyle209.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle209.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SettleItemAmount.DefaultCellStyle = DataGridViewCellStyle209
        Me.SettleItemAmount.HeaderText = "Settle Amount"
        Me.SettleItemAmount.MinimumWidth = 6
        Me.SettleItemAmount.Name = "SettleItemAmount"
        Me.SettleItemAmount.Width = 120
        '
        'UnsettleAmount
        '
        Me.UnsettleAmount.HeaderText = "Unsettle Amount"
        Me.UnsettleAmount.MinimumWidth = 6
        Me.UnsettleAmount.Name = "UnsettleAmount"
        Me.UnsettleAmount.ReadOnly = True
        Me.UnsettleAmount.Width = 110
        '
        'SettlementItemRemarks
        '
        DataGridViewCellStyle210.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SettlementItemRemarks.DefaultCellStyle = DataGridViewCellStyle210
        Me.SettlementItemRemarks.HeaderText = "Remarks"
        Me.SettlementItemRemarks.MinimumWidth = 6
        Me.SettlementItemRemarks.Name = "SettlementItemRemarks"
        Me.SettlementItemRemarks.Width = 180
        '
        'ButtonCustomerOutstandingReport
        '
        Me.ButtonCustomerOutstandingReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCustomerOutstandingReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonCustomerOutstandingReport.Location = New System.Drawing.Point(545, 78)
        Me.ButtonCustomerOutstandingReport.Name = "ButtonCustomerOutstandingReport"
        Me.ButtonCustomerOutstandingReport.Size = New System.Drawing.Size(111, 24)
        Me.ButtonCustomerOutstandingReport.TabIndex = 1059
        Me.ButtonCustomerOutstandingReport.Text = "Outstanding Report"
        Me.ButtonCustomerOutstandingReport.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle211.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle211
        Me.DataGridViewTextBoxColumn2.HeaderText = "ParcelSender"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "ParcelReceiver"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "TotalBill"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "NetBill"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "CashPayment"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle212.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle212
        Me.DataGridViewTextBoxColumn10.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle213.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle213
        Me.DataGridViewTextBoxColumn11.HeaderText = "Sector"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle214.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle214.Format = "N0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle214
        Me.DataGridViewTextBoxColumn12.HeaderText = "ChalanIssueAddress"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "FlightNo"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 110
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle215.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle215.Format = "N0"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle215
        Me.DataGridViewTextBoxColumn14.HeaderText = "Active"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 125
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle216.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle216.Format = "N0"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle216
        Me.DataGridViewTextBoxColumn15.HeaderText = "Update By"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 125
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Update For"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 125
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Update On"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 125
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "CustomerID"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 125
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Year"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 125
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "InvoiceNo"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 125
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "InvoiceTo"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 125
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle217.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle217
        Me.DataGridViewTextBoxColumn23.HeaderText = "InvoiceDate"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 125
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle218.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle218.Format = "N0"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle218
        Me.DataGridViewTextBoxColumn24.HeaderText = "DueDate"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 120
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle219.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle219.Format = "N0"
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle219
        Me.DataGridViewTextBoxColumn25.HeaderText = "Period"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 110
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle220.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle220.Format = "N0"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle220
        Me.DataGridViewTextBoxColumn26.HeaderText = "TotalAmount"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 125
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle221.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle221.Format = "N0"
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle221
        Me.DataGridViewTextBoxColumn27.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 110
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "NetAmount"
        Me.DataGridViewTextBoxColumn28.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 125
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn29.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 125
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn30.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 80
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn31.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 125
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn32.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 125
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn33.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 125
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Branch"
        Me.DataGridViewTextBoxColumn34.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 125
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Location"
        Me.DataGridViewTextBoxColumn35.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Width = 125
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Invoice No."
        Me.DataGridViewTextBoxColumn36.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 125
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "TicketNumber"
        Me.DataGridViewTextBoxColumn37.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Width = 125
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Passenger Name"
        Me.DataGridViewTextBoxColumn38.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Width = 120
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "PNR"
        Me.DataGridViewTextBoxColumn39.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Width = 125
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle222.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle222.Format = "N0"
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle222
        Me.DataGridViewTextBoxColumn40.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn40.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 120
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle223.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle223.Format = "N0"
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle223
        Me.DataGridViewTextBoxColumn41.HeaderText = "Previous Settle"
        Me.DataGridViewTextBoxColumn41.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Width = 110
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewCellStyle224.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle224.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle224
        Me.DataGridViewTextBoxColumn42.HeaderText = "Settle Amount"
        Me.DataGridViewTextBoxColumn42.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Width = 120
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Unsettle Amount"
        Me.DataGridViewTextBoxColumn43.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Width = 110
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewCellStyle225.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle225
        Me.DataGridViewTextBoxColumn44.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn44.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 180
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Date"
        Me.CalendarColumn1.MinimumWidth = 6
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 125
        '
        'Airline_InvoiceCollectionSettlement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(947, 515)
        Me.Controls.Add(Me.ButtonCustomerOutstandingReport)
        Me.Controls.Add(Me.DataGridViewInvoiceItems)
        Me.Controls.Add(Me.ButtonSettlementReport)
        Me.Controls.Add(Me.DataGridViewInvoice)
        Me.Controls.Add(Me.LabelUnsetteledAmount)
        Me.Controls.Add(Me.LabelPaymentHead5)
        Me.Controls.Add(Me.LabelSetteledAmount)
        Me.Controls.Add(Me.LabelPaymentHead4)
        Me.Controls.Add(Me.LabelTotalDue)
        Me.Controls.Add(Me.LabelPaymentHead3)
        Me.Controls.Add(Me.LabelTotalPaymentReceive)
        Me.Controls.Add(Me.LabelPaymentHead2)
        Me.Controls.Add(Me.LabelTotalInvoiceAmount)
        Me.Controls.Add(Me.LabelPaymentHead1)
        Me.Controls.Add(Me.DataGridViewPayments)
        Me.Controls.Add(Me.ComboboxReceiveFromType)
        Me.Controls.Add(Me.ButtonShowPaymentRecords)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.ComboBoxCustomerName)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LabelID)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ComboBoxLocation)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBoxBranch)
        Me.Controls.Add(Me.Label13)
        Me.Name = "Airline_InvoiceCollectionSettlement"
        Me.Text = "Invoice Collection Settlement"
        CType(Me.DataGridViewPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewInvoiceItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
