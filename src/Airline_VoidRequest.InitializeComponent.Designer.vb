Partial Class Airline_VoidRequest
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ButtonShow = New System.Windows.Forms.Button()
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
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewPendingRequest = New System.Windows.Forms.DataGridView()
        Me.RequestForm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestDate = New AlnoLia.CalendarColumn()
        Me.RequestFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonVOIDReport = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonVoid = New System.Windows.Forms.Button()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxPaymentStatusUpdateFor = New System.Windows.Forms.TextBox()
        Me.LabelReceiveDate = New System.Windows.Forms.Label()
        Me.TextBoxReceiveDate = New System.Windows.Forms.TextBox()
        Me.LabelReceiptNumber = New System.Windows.Forms.Label()
        Me.TextBoxReceiptNumber = New System.Windows.Forms.TextBox()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.DataGridViewPaymentCollection = New System.Windows.Forms.DataGridView()
        Me.VoidRequestForm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiptNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New AlnoLia.CalendarColumn()
        Me.PaymentStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ReceiveFromType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CashPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPaymentMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPaymentDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PNR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlightNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentStatusUpdateBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentStatusUpdateFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentStatusUpdateOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxRequestForm = New System.Windows.Forms.TextBox()
        Me.DataGridViewBankDeposit = New System.Windows.Forms.DataGridView()
        Me.DepositReqestForm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositBankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositBankAccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositByDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositByDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositEntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositEntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.StatusUpdateBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusUpdateFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusUpdateOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankReconciliationStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankReconciliationBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewMailParcel = New System.Windows.Forms.DataGridView()
        Me.MailParcelRequestForm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParcelID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParcelDate = New AlnoLia.CalendarColumn()
        Me.Active = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ParcelSender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParcelReceiver = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalBill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetBill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MailParcelCashPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MailParcelEntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MailParcelEntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sector = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChalanIssueAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlightNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MailParcelUpdateBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MailParcelUpdateFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MailParcelUpdateOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCollectionFundDeposit = New System.Windows.Forms.DataGridView()
        Me.FundDepositRequestForm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvPaymentMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositByDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositByDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositBankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositBankAccount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvEntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvEntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDepositStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DepositStatusUpdateBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositStatusUpdateFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepositStatusUpdateOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCollectionFundTransfer = New System.Windows.Forms.DataGridView()
        Me.TransferRequestForm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransferCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransferMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferByDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferByDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferToDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferToDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransferRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransferEntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransferEntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTransferStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TransferStatusUpdateBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransferStatusUpdateFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransferStatusUpdateOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCollectionEntry = New System.Windows.Forms.DataGridView()
        Me.CollectionRequestForm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCollectionID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCollectionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCollectionBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCollectionAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCollectionByDesignation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCollectionByDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCollectionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionEntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionEntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCollectionStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CollectionVoidBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionVoidFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CollectionVoidOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridViewPendingRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewPaymentCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewBankDeposit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewMailParcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewCollectionFundDeposit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewCollectionFundTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewCollectionEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonShow
        '
        Me.ButtonShow.Location = New System.Drawing.Point(365, 7)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(75, 23)
        Me.ButtonShow.TabIndex = 298
        Me.ButtonShow.Text = "Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Receipt No."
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
        DataGridViewCellStyle10.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn2.HeaderText = "Receive Date"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Received From"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Currency"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Method"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Details"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle13.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn10.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle11.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn11.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Invoice Number"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "PNR"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 125
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Flight Number"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 125
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 125
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Update By"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 125
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Update For"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 125
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Update On"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Width = 125
        '
        'DataGridViewPendingRequest
        '
        Me.DataGridViewPendingRequest.AllowUserToAddRows = False
        Me.DataGridViewPendingRequest.AllowUserToDeleteRows = False
        Me.DataGridViewPendingRequest.AllowUserToOrderColumns = True
        Me.DataGridViewPendingRequest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPendingRequest.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewPendingRequest.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPendingRequest.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RequestForm, Me.ID, Me.RequestBy, Me.RequestDate, Me.RequestFor, Me.dgvBranch})
        Me.DataGridViewPendingRequest.Location = New System.Drawing.Point(9, 36)
        Me.DataGridViewPendingRequest.Name = "DataGridViewPendingRequest"
        Me.DataGridViewPendingRequest.RowHeadersVisible = False
        Me.DataGridViewPendingRequest.RowHeadersWidth = 51
        Me.DataGridViewPendingRequest.Size = New System.Drawing.Size(549, 459)
        Me.DataGridViewPendingRequest.TabIndex = 300
        '
        'RequestForm
        '
        Me.RequestForm.HeaderText = "Request Form"
        Me.RequestForm.Name = "RequestForm"
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.MinimumWidth = 6
        Me.ID.Name = "ID"
        Me.ID.Width = 125
        '
        'RequestBy
        '
        Me.RequestBy.HeaderText = "Request By"
        Me.RequestBy.MinimumWidth = 6
        Me.RequestBy.Name = "RequestBy"
        Me.RequestBy.Width = 125
        '
        'RequestDate
        '
        Me.RequestDate.HeaderText = "Request Date"
        Me.RequestDate.Name = "RequestDate"
        Me.RequestDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RequestDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'RequestFor
        '
        Me.RequestFor.HeaderText = "Request For"
        Me.RequestFor.MinimumWidth = 6
        Me.RequestFor.Name = "RequestFor"
        Me.RequestFor.Width = 200
        '
        'dgvBranch
        '
        Me.dgvBranch.HeaderText = "Branch"
        Me.dgvBranch.Name = "dgvBranch"
        '
        'ButtonVOIDReport
        '
        Me.ButtonVOIDReport.Location = New System.Drawing.Point(443, 7)
        Me.ButtonVOIDReport.Name = "ButtonVOIDReport"
        Me.ButtonVOIDReport.Size = New System.Drawing.Size(88, 23)
        Me.ButtonVOIDReport.TabIndex = 299
        Me.ButtonVOIDReport.Text = "VOID Report"
        Me.ButtonVOIDReport.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Location = New System.Drawing.Point(434, 499)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(124, 29)
        Me.ButtonCancel.TabIndex = 302
        Me.ButtonCancel.Text = "&Cancel Request"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonVoid
        '
        Me.ButtonVoid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVoid.Location = New System.Drawing.Point(905, 557)
        Me.ButtonVoid.Name = "ButtonVoid"
        Me.ButtonVoid.Size = New System.Drawing.Size(56, 51)
        Me.ButtonVoid.TabIndex = 297
        Me.ButtonVoid.Text = "Void"
        Me.ButtonVoid.UseVisualStyleBackColor = True
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemarks.Location = New System.Drawing.Point(532, 587)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(29, 17)
        Me.LabelRemarks.TabIndex = 295
        Me.LabelRemarks.Text = "For"
        '
        'TextBoxPaymentStatusUpdateFor
        '
        Me.TextBoxPaymentStatusUpdateFor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPaymentStatusUpdateFor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPaymentStatusUpdateFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPaymentStatusUpdateFor.Location = New System.Drawing.Point(565, 584)
        Me.TextBoxPaymentStatusUpdateFor.MaxLength = 100
        Me.TextBoxPaymentStatusUpdateFor.Name = "TextBoxPaymentStatusUpdateFor"
        Me.TextBoxPaymentStatusUpdateFor.Size = New System.Drawing.Size(338, 23)
        Me.TextBoxPaymentStatusUpdateFor.TabIndex = 289
        '
        'LabelReceiveDate
        '
        Me.LabelReceiveDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelReceiveDate.AutoSize = True
        Me.LabelReceiveDate.BackColor = System.Drawing.Color.Transparent
        Me.LabelReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReceiveDate.Location = New System.Drawing.Point(691, 562)
        Me.LabelReceiveDate.Name = "LabelReceiveDate"
        Me.LabelReceiveDate.Size = New System.Drawing.Size(38, 17)
        Me.LabelReceiveDate.TabIndex = 294
        Me.LabelReceiveDate.Text = "Date"
        '
        'TextBoxReceiveDate
        '
        Me.TextBoxReceiveDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceiveDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiveDate.Enabled = False
        Me.TextBoxReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReceiveDate.Location = New System.Drawing.Point(786, 559)
        Me.TextBoxReceiveDate.MaxLength = 100
        Me.TextBoxReceiveDate.Name = "TextBoxReceiveDate"
        Me.TextBoxReceiveDate.Size = New System.Drawing.Size(117, 23)
        Me.TextBoxReceiveDate.TabIndex = 288
        '
        'LabelReceiptNumber
        '
        Me.LabelReceiptNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelReceiptNumber.AutoSize = True
        Me.LabelReceiptNumber.BackColor = System.Drawing.Color.Transparent
        Me.LabelReceiptNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReceiptNumber.Location = New System.Drawing.Point(532, 562)
        Me.LabelReceiptNumber.Name = "LabelReceiptNumber"
        Me.LabelReceiptNumber.Size = New System.Drawing.Size(21, 17)
        Me.LabelReceiptNumber.TabIndex = 293
        Me.LabelReceiptNumber.Text = "ID"
        '
        'TextBoxReceiptNumber
        '
        Me.TextBoxReceiptNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceiptNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiptNumber.Enabled = False
        Me.TextBoxReceiptNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReceiptNumber.Location = New System.Drawing.Point(565, 559)
        Me.TextBoxReceiptNumber.MaxLength = 100
        Me.TextBoxReceiptNumber.Name = "TextBoxReceiptNumber"
        Me.TextBoxReceiptNumber.Size = New System.Drawing.Size(120, 23)
        Me.TextBoxReceiptNumber.TabIndex = 287
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(255, 7)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(101, 23)
        Me.DTPTo.TabIndex = 286
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.BackColor = System.Drawing.Color.Transparent
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateTo.Location = New System.Drawing.Point(189, 10)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(59, 17)
        Me.LabelDateTo.TabIndex = 292
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(83, 7)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(101, 23)
        Me.DTPFrom.TabIndex = 285
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.BackColor = System.Drawing.Color.Transparent
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateFrom.Location = New System.Drawing.Point(6, 10)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(74, 17)
        Me.LabelDateFrom.TabIndex = 291
        Me.LabelDateFrom.Text = "Date From"
        '
        'DataGridViewPaymentCollection
        '
        Me.DataGridViewPaymentCollection.AllowUserToAddRows = False
        Me.DataGridViewPaymentCollection.AllowUserToDeleteRows = False
        Me.DataGridViewPaymentCollection.AllowUserToOrderColumns = True
        Me.DataGridViewPaymentCollection.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPaymentCollection.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewPaymentCollection.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPaymentCollection.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VoidRequestForm, Me.ReceiptNo, Me.ReceiveDate, Me.PaymentStatus, Me.ReceiveFromType, Me.ReceiveFrom, Me.Currency, Me.CashPayment, Me.OtherPayment, Me.OtherPaymentMethod, Me.EntryBy, Me.OtherPaymentDetails, Me.Note, Me.EntryOn, Me.InvoiceNumber, Me.PNR, Me.FlightNumber, Me.PaymentStatusUpdateBy, Me.PaymentStatusUpdateFor, Me.PaymentStatusUpdateOn, Me.RequestStatus})
        Me.DataGridViewPaymentCollection.Location = New System.Drawing.Point(564, 36)
        Me.DataGridViewPaymentCollection.Name = "DataGridViewPaymentCollection"
        Me.DataGridViewPaymentCollection.RowHeadersWidth = 30
        Me.DataGridViewPaymentCollection.Size = New System.Drawing.Size(395, 521)
        Me.DataGridViewPaymentCollection.TabIndex = 290
        Me.DataGridViewPaymentCollection.Visible = False
        '
        'VoidRequestForm
        '
        Me.VoidRequestForm.HeaderText = "Request Form"
        Me.VoidRequestForm.Name = "VoidRequestForm"
        Me.VoidRequestForm.Width = 120
        '
        'ReceiptNo
        '
        Me.ReceiptNo.HeaderText = "Receipt No."
        Me.ReceiptNo.MinimumWidth = 6
        Me.ReceiptNo.Name = "ReceiptNo"
        '
        'ReceiveDate
        '
        Me.ReceiveDate.HeaderText = "Receive Date"
        Me.ReceiveDate.MinimumWidth = 6
        Me.ReceiveDate.Name = "ReceiveDate"
        Me.ReceiveDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReceiveDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'PaymentStatus
        '
        Me.PaymentStatus.HeaderText = "Active"
        Me.PaymentStatus.MinimumWidth = 6
        Me.PaymentStatus.Name = "PaymentStatus"
        Me.PaymentStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PaymentStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PaymentStatus.Width = 60
        '
        'ReceiveFromType
        '
        Me.ReceiveFromType.HeaderText = "Type"
        Me.ReceiveFromType.MinimumWidth = 6
        Me.ReceiveFromType.Name = "ReceiveFromType"
        Me.ReceiveFromType.Width = 80
        '
        'ReceiveFrom
        '
        Me.ReceiveFrom.HeaderText = "Name"
        Me.ReceiveFrom.MinimumWidth = 6
        Me.ReceiveFrom.Name = "ReceiveFrom"
        Me.ReceiveFrom.Width = 200
        '
        'Currency
        '
        Me.Currency.HeaderText = "Currency"
        Me.Currency.MinimumWidth = 6
        Me.Currency.Name = "Currency"
        Me.Currency.Width = 125
        '
        'CashPayment
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CashPayment.DefaultCellStyle = DataGridViewCellStyle14
        Me.CashPayment.HeaderText = "Cash Payment"
        Me.CashPayment.MinimumWidth = 6
        Me.CashPayment.Name = "CashPayment"
        '
        'OtherPayment
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OtherPayment.DefaultCellStyle = DataGridViewCellStyle17
        Me.OtherPayment.HeaderText = "Other Payment"
        Me.OtherPayment.MinimumWidth = 6
        Me.OtherPayment.Name = "OtherPayment"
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
        Me.OtherPaymentDetails.Width = 125
        '
        'Note
        '
        Me.Note.HeaderText = "Note"
        Me.Note.MinimumWidth = 6
        Me.Note.Name = "Note"
        Me.Note.Width = 125
        '
        'EntryOn
        '
        DataGridViewCellStyle20.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.EntryOn.DefaultCellStyle = DataGridViewCellStyle20
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.MinimumWidth = 6
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.Visible = False
        Me.EntryOn.Width = 125
        '
        'InvoiceNumber
        '
        Me.InvoiceNumber.HeaderText = "Invoice Number"
        Me.InvoiceNumber.MinimumWidth = 6
        Me.InvoiceNumber.Name = "InvoiceNumber"
        Me.InvoiceNumber.Width = 125
        '
        'PNR
        '
        Me.PNR.HeaderText = "PNR"
        Me.PNR.MinimumWidth = 6
        Me.PNR.Name = "PNR"
        Me.PNR.Width = 125
        '
        'FlightNumber
        '
        Me.FlightNumber.HeaderText = "Flight Number"
        Me.FlightNumber.MinimumWidth = 6
        Me.FlightNumber.Name = "FlightNumber"
        Me.FlightNumber.Width = 125
        '
        'PaymentStatusUpdateBy
        '
        Me.PaymentStatusUpdateBy.HeaderText = "Void By"
        Me.PaymentStatusUpdateBy.MinimumWidth = 6
        Me.PaymentStatusUpdateBy.Name = "PaymentStatusUpdateBy"
        Me.PaymentStatusUpdateBy.Width = 125
        '
        'PaymentStatusUpdateFor
        '
        Me.PaymentStatusUpdateFor.HeaderText = "Void For"
        Me.PaymentStatusUpdateFor.MinimumWidth = 6
        Me.PaymentStatusUpdateFor.Name = "PaymentStatusUpdateFor"
        Me.PaymentStatusUpdateFor.Width = 125
        '
        'PaymentStatusUpdateOn
        '
        Me.PaymentStatusUpdateOn.HeaderText = "Void On"
        Me.PaymentStatusUpdateOn.MinimumWidth = 6
        Me.PaymentStatusUpdateOn.Name = "PaymentStatusUpdateOn"
        Me.PaymentStatusUpdateOn.Width = 125
        '
        'RequestStatus
        '
        Me.RequestStatus.HeaderText = "Status"
        Me.RequestStatus.Name = "RequestStatus"
        Me.RequestStatus.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 505)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 304
        Me.Label1.Text = "Request Form"
        '
        'TextBoxRequestForm
        '
        Me.TextBoxRequestForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRequestForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRequestForm.Enabled = False
        Me.TextBoxRequestForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRequestForm.Location = New System.Drawing.Point(115, 502)
        Me.TextBoxRequestForm.MaxLength = 100
        Me.TextBoxRequestForm.Name = "TextBoxRequestForm"
        Me.TextBoxRequestForm.Size = New System.Drawing.Size(223, 23)
        Me.TextBoxRequestForm.TabIndex = 303
        '
        'DataGridViewBankDeposit
        '
        Me.DataGridViewBankDeposit.AllowUserToAddRows = False
        Me.DataGridViewBankDeposit.AllowUserToDeleteRows = False
        Me.DataGridViewBankDeposit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewBankDeposit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewBankDeposit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DepositReqestForm, Me.DepositID, Me.DepositBy, Me.dgvDepositAmount, Me.DepositBankName, Me.DepositBankAccount, Me.DepositRefNo, Me.DepositByDesignation, Me.DepositByDepartment, Me.DepositDate, Me.Remarks, Me.DepositEntryBy, Me.DepositEntryOn, Me.DepositStatus, Me.StatusUpdateBy, Me.StatusUpdateFor, Me.StatusUpdateOn, Me.BankReconciliationStatus, Me.BankReconciliationBy})
        Me.DataGridViewBankDeposit.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewBankDeposit.Location = New System.Drawing.Point(564, 36)
        Me.DataGridViewBankDeposit.Name = "DataGridViewBankDeposit"
        Me.DataGridViewBankDeposit.ReadOnly = True
        Me.DataGridViewBankDeposit.RowHeadersWidth = 30
        Me.DataGridViewBankDeposit.Size = New System.Drawing.Size(395, 521)
        Me.DataGridViewBankDeposit.TabIndex = 923
        Me.DataGridViewBankDeposit.Visible = False
        '
        'DepositReqestForm
        '
        Me.DepositReqestForm.HeaderText = "Reqest Form"
        Me.DepositReqestForm.Name = "DepositReqestForm"
        Me.DepositReqestForm.ReadOnly = True
        Me.DepositReqestForm.Width = 120
        '
        'DepositID
        '
        Me.DepositID.HeaderText = "DepositID"
        Me.DepositID.Name = "DepositID"
        Me.DepositID.ReadOnly = True
        '
        'DepositBy
        '
        Me.DepositBy.HeaderText = "Deposit By"
        Me.DepositBy.Name = "DepositBy"
        Me.DepositBy.ReadOnly = True
        Me.DepositBy.Width = 150
        '
        'dgvDepositAmount
        '
        Me.dgvDepositAmount.HeaderText = "Amount"
        Me.dgvDepositAmount.Name = "dgvDepositAmount"
        Me.dgvDepositAmount.ReadOnly = True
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
        'DepositByDesignation
        '
        Me.DepositByDesignation.HeaderText = "Designation"
        Me.DepositByDesignation.Name = "DepositByDesignation"
        Me.DepositByDesignation.ReadOnly = True
        '
        'DepositByDepartment
        '
        Me.DepositByDepartment.HeaderText = "Department"
        Me.DepositByDepartment.Name = "DepositByDepartment"
        Me.DepositByDepartment.ReadOnly = True
        '
        'DepositDate
        '
        Me.DepositDate.HeaderText = "Date"
        Me.DepositDate.Name = "DepositDate"
        Me.DepositDate.ReadOnly = True
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.ReadOnly = True
        '
        'DepositEntryBy
        '
        Me.DepositEntryBy.HeaderText = "EntryBy"
        Me.DepositEntryBy.Name = "DepositEntryBy"
        Me.DepositEntryBy.ReadOnly = True
        '
        'DepositEntryOn
        '
        Me.DepositEntryOn.HeaderText = "EntryOn"
        Me.DepositEntryOn.Name = "DepositEntryOn"
        Me.DepositEntryOn.ReadOnly = True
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
        Me.BankReconciliationBy.HeaderText = "By"
        Me.BankReconciliationBy.Name = "BankReconciliationBy"
        Me.BankReconciliationBy.ReadOnly = True
        '
        'DataGridViewMailParcel
        '
        Me.DataGridViewMailParcel.AllowUserToAddRows = False
        Me.DataGridViewMailParcel.AllowUserToDeleteRows = False
        Me.DataGridViewMailParcel.AllowUserToOrderColumns = True
        Me.DataGridViewMailParcel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMailParcel.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewMailParcel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMailParcel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MailParcelRequestForm, Me.ParcelID, Me.ParcelDate, Me.Active, Me.ParcelSender, Me.ParcelReceiver, Me.TotalBill, Me.VAT, Me.Discount, Me.NetBill, Me.MailParcelCashPayment, Me.MailParcelEntryBy, Me.MailParcelEntryOn, Me.Sector, Me.ChalanIssueAddress, Me.FlightNo, Me.MailParcelUpdateBy, Me.MailParcelUpdateFor, Me.MailParcelUpdateOn})
        Me.DataGridViewMailParcel.Location = New System.Drawing.Point(564, 36)
        Me.DataGridViewMailParcel.Name = "DataGridViewMailParcel"
        Me.DataGridViewMailParcel.RowHeadersWidth = 30
        Me.DataGridViewMailParcel.Size = New System.Drawing.Size(395, 521)
        Me.DataGridViewMailParcel.TabIndex = 924
        Me.DataGridViewMailParcel.Visible = False
        '
        'MailParcelRequestForm
        '
        Me.MailParcelRequestForm.HeaderText = "Request Form"
        Me.MailParcelRequestForm.Name = "MailParcelRequestForm"
        Me.MailParcelRequestForm.Width = 120
        '
        'ParcelID
        '
        Me.ParcelID.HeaderText = "ID"
        Me.ParcelID.Name = "ParcelID"
        '
        'ParcelDate
        '
        Me.ParcelDate.HeaderText = "Date"
        Me.ParcelDate.Name = "ParcelDate"
        Me.ParcelDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ParcelDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Active
        '
        Me.Active.HeaderText = "Active"
        Me.Active.Name = "Active"
        Me.Active.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Active.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Active.Width = 60
        '
        'ParcelSender
        '
        Me.ParcelSender.HeaderText = "ParcelSender"
        Me.ParcelSender.Name = "ParcelSender"
        Me.ParcelSender.Width = 150
        '
        'ParcelReceiver
        '
        Me.ParcelReceiver.HeaderText = "ParcelReceiver"
        Me.ParcelReceiver.Name = "ParcelReceiver"
        Me.ParcelReceiver.Width = 150
        '
        'TotalBill
        '
        Me.TotalBill.HeaderText = "TotalBill"
        Me.TotalBill.Name = "TotalBill"
        '
        'VAT
        '
        Me.VAT.HeaderText = "VAT"
        Me.VAT.Name = "VAT"
        '
        'Discount
        '
        Me.Discount.HeaderText = "Discount"
        Me.Discount.Name = "Discount"
        '
        'NetBill
        '
        Me.NetBill.HeaderText = "NetBill"
        Me.NetBill.Name = "NetBill"
        '
        'MailParcelCashPayment
        '
        Me.MailParcelCashPayment.HeaderText = "CashPayment"
        Me.MailParcelCashPayment.Name = "MailParcelCashPayment"
        '
        'MailParcelEntryBy
        '
        Me.MailParcelEntryBy.HeaderText = "EntryBy"
        Me.MailParcelEntryBy.Name = "MailParcelEntryBy"
        '
        'MailParcelEntryOn
        '
        DataGridViewCellStyle40.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.MailParcelEntryOn.DefaultCellStyle = DataGridViewCellStyle40
        Me.MailParcelEntryOn.HeaderText = "EntryOn"
        Me.MailParcelEntryOn.Name = "MailParcelEntryOn"
        Me.MailParcelEntryOn.Visible = False
        '
        'Sector
        '
        Me.Sector.HeaderText = "Sector"
        Me.Sector.Name = "Sector"
        Me.Sector.Visible = False
        '
        'ChalanIssueAddress
        '
        Me.ChalanIssueAddress.HeaderText = "ChalanIssueAddress"
        Me.ChalanIssueAddress.Name = "ChalanIssueAddress"
        Me.ChalanIssueAddress.Visible = False
        '
        'FlightNo
        '
        Me.FlightNo.HeaderText = "FlightNo"
        Me.FlightNo.Name = "FlightNo"
        '
        'MailParcelUpdateBy
        '
        Me.MailParcelUpdateBy.HeaderText = "Update By"
        Me.MailParcelUpdateBy.Name = "MailParcelUpdateBy"
        '
        'MailParcelUpdateFor
        '
        Me.MailParcelUpdateFor.HeaderText = "Update For"
        Me.MailParcelUpdateFor.Name = "MailParcelUpdateFor"
        '
        'MailParcelUpdateOn
        '
        Me.MailParcelUpdateOn.HeaderText = "Update On"
        Me.MailParcelUpdateOn.Name = "MailParcelUpdateOn"
        '
        'DataGridViewCollectionFundDeposit
        '
        Me.DataGridViewCollectionFundDeposit.AllowUserToAddRows = False
        Me.DataGridViewCollectionFundDeposit.AllowUserToDeleteRows = False
        Me.DataGridViewCollectionFundDeposit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCollectionFundDeposit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCollectionFundDeposit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FundDepositRequestForm, Me.dgvDepositID, Me.dgvDepositType, Me.DepositBranch, Me.dgvLocation, Me.dgvCurrency, Me.dgvPaymentMethod, Me.dgvDepositBy, Me.DepositAmount, Me.dgvDepositByDesignation, Me.dgvDepositByDepartment, Me.dgvDepositBankName, Me.dgvDepositBankAccount, Me.dgvDepositRefNo, Me.dgvDepositDate, Me.dgvRemarks, Me.dgvEntryBy, Me.dgvEntryOn, Me.dgvDepositStatus, Me.DepositStatusUpdateBy, Me.DepositStatusUpdateFor, Me.DepositStatusUpdateOn})
        Me.DataGridViewCollectionFundDeposit.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewCollectionFundDeposit.Location = New System.Drawing.Point(565, 36)
        Me.DataGridViewCollectionFundDeposit.Name = "DataGridViewCollectionFundDeposit"
        Me.DataGridViewCollectionFundDeposit.ReadOnly = True
        Me.DataGridViewCollectionFundDeposit.RowHeadersWidth = 30
        Me.DataGridViewCollectionFundDeposit.Size = New System.Drawing.Size(395, 521)
        Me.DataGridViewCollectionFundDeposit.TabIndex = 925
        Me.DataGridViewCollectionFundDeposit.Visible = False
        '
        'FundDepositRequestForm
        '
        Me.FundDepositRequestForm.HeaderText = "Request Form"
        Me.FundDepositRequestForm.Name = "FundDepositRequestForm"
        Me.FundDepositRequestForm.ReadOnly = True
        Me.FundDepositRequestForm.Width = 120
        '
        'dgvDepositID
        '
        Me.dgvDepositID.HeaderText = "DepositID"
        Me.dgvDepositID.Name = "dgvDepositID"
        Me.dgvDepositID.ReadOnly = True
        '
        'dgvDepositType
        '
        Me.dgvDepositType.HeaderText = "Type"
        Me.dgvDepositType.Name = "dgvDepositType"
        Me.dgvDepositType.ReadOnly = True
        Me.dgvDepositType.Width = 60
        '
        'DepositBranch
        '
        Me.DepositBranch.HeaderText = "Branch"
        Me.DepositBranch.Name = "DepositBranch"
        Me.DepositBranch.ReadOnly = True
        '
        'dgvLocation
        '
        Me.dgvLocation.HeaderText = "Location"
        Me.dgvLocation.Name = "dgvLocation"
        Me.dgvLocation.ReadOnly = True
        '
        'dgvCurrency
        '
        Me.dgvCurrency.HeaderText = "Currency"
        Me.dgvCurrency.Name = "dgvCurrency"
        Me.dgvCurrency.ReadOnly = True
        Me.dgvCurrency.Width = 80
        '
        'dgvPaymentMethod
        '
        Me.dgvPaymentMethod.HeaderText = "Method"
        Me.dgvPaymentMethod.Name = "dgvPaymentMethod"
        Me.dgvPaymentMethod.ReadOnly = True
        '
        'dgvDepositBy
        '
        Me.dgvDepositBy.HeaderText = "Deposit By"
        Me.dgvDepositBy.Name = "dgvDepositBy"
        Me.dgvDepositBy.ReadOnly = True
        '
        'DepositAmount
        '
        Me.DepositAmount.HeaderText = "Amount"
        Me.DepositAmount.Name = "DepositAmount"
        Me.DepositAmount.ReadOnly = True
        '
        'dgvDepositByDesignation
        '
        Me.dgvDepositByDesignation.HeaderText = "Designation"
        Me.dgvDepositByDesignation.Name = "dgvDepositByDesignation"
        Me.dgvDepositByDesignation.ReadOnly = True
        '
        'dgvDepositByDepartment
        '
        Me.dgvDepositByDepartment.HeaderText = "Department"
        Me.dgvDepositByDepartment.Name = "dgvDepositByDepartment"
        Me.dgvDepositByDepartment.ReadOnly = True
        '
        'dgvDepositBankName
        '
        Me.dgvDepositBankName.HeaderText = "Bank Name"
        Me.dgvDepositBankName.Name = "dgvDepositBankName"
        Me.dgvDepositBankName.ReadOnly = True
        '
        'dgvDepositBankAccount
        '
        Me.dgvDepositBankAccount.HeaderText = "Bank Account"
        Me.dgvDepositBankAccount.Name = "dgvDepositBankAccount"
        Me.dgvDepositBankAccount.ReadOnly = True
        '
        'dgvDepositRefNo
        '
        Me.dgvDepositRefNo.HeaderText = "Ref. No."
        Me.dgvDepositRefNo.Name = "dgvDepositRefNo"
        Me.dgvDepositRefNo.ReadOnly = True
        '
        'dgvDepositDate
        '
        Me.dgvDepositDate.HeaderText = "Deposit Date"
        Me.dgvDepositDate.Name = "dgvDepositDate"
        Me.dgvDepositDate.ReadOnly = True
        '
        'dgvRemarks
        '
        Me.dgvRemarks.HeaderText = "Remarks"
        Me.dgvRemarks.Name = "dgvRemarks"
        Me.dgvRemarks.ReadOnly = True
        '
        'dgvEntryBy
        '
        Me.dgvEntryBy.HeaderText = "EntryBy"
        Me.dgvEntryBy.Name = "dgvEntryBy"
        Me.dgvEntryBy.ReadOnly = True
        '
        'dgvEntryOn
        '
        Me.dgvEntryOn.HeaderText = "EntryOn"
        Me.dgvEntryOn.Name = "dgvEntryOn"
        Me.dgvEntryOn.ReadOnly = True
        '
        'dgvDepositStatus
        '
        Me.dgvDepositStatus.HeaderText = "Status"
        Me.dgvDepositStatus.Name = "dgvDepositStatus"
        Me.dgvDepositStatus.ReadOnly = True
        '
        'DepositStatusUpdateBy
        '
        Me.DepositStatusUpdateBy.HeaderText = "Update By"
        Me.DepositStatusUpdateBy.Name = "DepositStatusUpdateBy"
        Me.DepositStatusUpdateBy.ReadOnly = True
        '
        'DepositStatusUpdateFor
        '
        Me.DepositStatusUpdateFor.HeaderText = "Update For"
        Me.DepositStatusUpdateFor.Name = "DepositStatusUpdateFor"
        Me.DepositStatusUpdateFor.ReadOnly = True
        '
        'DepositStatusUpdateOn
        '
        Me.DepositStatusUpdateOn.HeaderText = "Update On"
        Me.DepositStatusUpdateOn.Name = "DepositStatusUpdateOn"
        Me.DepositStatusUpdateOn.ReadOnly = True
        '
        'DataGridViewCollectionFundTransfer
        '
        Me.DataGridViewCollectionFundTransfer.AllowUserToAddRows = False
        Me.DataGridViewCollectionFundTransfer.AllowUserToDeleteRows = False
        Me.DataGridViewCollectionFundTransfer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCollectionFundTransfer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCollectionFundTransfer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TransferRequestForm, Me.dgvTransferID, Me.dgvTransferType, Me.TransferCurrency, Me.TransferMethod, Me.dgvTransferBy, Me.dgvTransferAmount, Me.dgvTransferByDesignation, Me.dgvTransferByDepartment, Me.dgvTransferTo, Me.dgvTransferToDesignation, Me.dgvTransferToDepartment, Me.dgvTransferDate, Me.TransferRemarks, Me.TransferEntryBy, Me.TransferEntryOn, Me.dgvTransferStatus, Me.TransferStatusUpdateBy, Me.TransferStatusUpdateFor, Me.TransferStatusUpdateOn})
        Me.DataGridViewCollectionFundTransfer.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewCollectionFundTransfer.Location = New System.Drawing.Point(565, 36)
        Me.DataGridViewCollectionFundTransfer.Name = "DataGridViewCollectionFundTransfer"
        Me.DataGridViewCollectionFundTransfer.ReadOnly = True
        Me.DataGridViewCollectionFundTransfer.RowHeadersWidth = 30
        Me.DataGridViewCollectionFundTransfer.Size = New System.Drawing.Size(395, 521)
        Me.DataGridViewCollectionFundTransfer.TabIndex = 926
        Me.DataGridViewCollectionFundTransfer.Visible = False
        '
        'TransferRequestForm
        '
        Me.TransferRequestForm.HeaderText = "Request Form"
        Me.TransferRequestForm.Name = "TransferRequestForm"
        Me.TransferRequestForm.ReadOnly = True
        Me.TransferRequestForm.Width = 120
        '
        'dgvTransferID
        '
        Me.dgvTransferID.HeaderText = "TransferID"
        Me.dgvTransferID.Name = "dgvTransferID"
        Me.dgvTransferID.ReadOnly = True
        '
        'dgvTransferType
        '
        Me.dgvTransferType.HeaderText = "Type"
        Me.dgvTransferType.Name = "dgvTransferType"
        Me.dgvTransferType.ReadOnly = True
        Me.dgvTransferType.Width = 60
        '
        'TransferCurrency
        '
        Me.TransferCurrency.HeaderText = "Currency"
        Me.TransferCurrency.Name = "TransferCurrency"
        Me.TransferCurrency.ReadOnly = True
        Me.TransferCurrency.Width = 80
        '
        'TransferMethod
        '
        Me.TransferMethod.HeaderText = "Method"
        Me.TransferMethod.Name = "TransferMethod"
        Me.TransferMethod.ReadOnly = True
        '
        'dgvTransferBy
        '
        Me.dgvTransferBy.HeaderText = "Transfer By"
        Me.dgvTransferBy.Name = "dgvTransferBy"
        Me.dgvTransferBy.ReadOnly = True
        '
        'dgvTransferAmount
        '
        Me.dgvTransferAmount.HeaderText = "Amount"
        Me.dgvTransferAmount.Name = "dgvTransferAmount"
        Me.dgvTransferAmount.ReadOnly = True
        '
        'dgvTransferByDesignation
        '
        Me.dgvTransferByDesignation.HeaderText = "Designation"
        Me.dgvTransferByDesignation.Name = "dgvTransferByDesignation"
        Me.dgvTransferByDesignation.ReadOnly = True
        '
        'dgvTransferByDepartment
        '
        Me.dgvTransferByDepartment.HeaderText = "Department"
        Me.dgvTransferByDepartment.Name = "dgvTransferByDepartment"
        Me.dgvTransferByDepartment.ReadOnly = True
        '
        'dgvTransferTo
        '
        Me.dgvTransferTo.HeaderText = "TransferTo"
        Me.dgvTransferTo.Name = "dgvTransferTo"
        Me.dgvTransferTo.ReadOnly = True
        '
        'dgvTransferToDesignation
        '
        Me.dgvTransferToDesignation.HeaderText = "Designation"
        Me.dgvTransferToDesignation.Name = "dgvTransferToDesignation"
        Me.dgvTransferToDesignation.ReadOnly = True
        '
        'dgvTransferToDepartment
        '
        Me.dgvTransferToDepartment.HeaderText = "Department"
        Me.dgvTransferToDepartment.Name = "dgvTransferToDepartment"
        Me.dgvTransferToDepartment.ReadOnly = True
        '
        'dgvTransferDate
        '
        Me.dgvTransferDate.HeaderText = "Date"
        Me.dgvTransferDate.Name = "dgvTransferDate"
        Me.dgvTransferDate.ReadOnly = True
        '
        'TransferRemarks
        '
        Me.TransferRemarks.HeaderText = "Remarks"
        Me.TransferRemarks.Name = "TransferRemarks"
        Me.TransferRemarks.ReadOnly = True
        '
        'TransferEntryBy
        '
        Me.TransferEntryBy.HeaderText = "EntryBy"
        Me.TransferEntryBy.Name = "TransferEntryBy"
        Me.TransferEntryBy.ReadOnly = True
        '
        'TransferEntryOn
        '
        Me.TransferEntryOn.HeaderText = "EntryOn"
        Me.TransferEntryOn.Name = "TransferEntryOn"
        Me.TransferEntryOn.ReadOnly = True
        '
        'dgvTransferStatus
        '
        Me.dgvTransferStatus.HeaderText = "Status"
        Me.dgvTransferStatus.Name = "dgvTransferStatus"
        Me.dgvTransferStatus.ReadOnly = True
        '
        'TransferStatusUpdateBy
        '
        Me.TransferStatusUpdateBy.HeaderText = "Update By"
        Me.TransferStatusUpdateBy.Name = "TransferStatusUpdateBy"
        Me.TransferStatusUpdateBy.ReadOnly = True
        '
        'TransferStatusUpdateFor
        '
        Me.TransferStatusUpdateFor.HeaderText = "Update For"
        Me.TransferStatusUpdateFor.Name = "TransferStatusUpdateFor"
        Me.TransferStatusUpdateFor.ReadOnly = True
        '
        'TransferStatusUpdateOn
        '
        Me.TransferStatusUpdateOn.HeaderText = "Update On"
        Me.TransferStatusUpdateOn.Name = "TransferStatusUpdateOn"
        Me.TransferStatusUpdateOn.ReadOnly = True
        '
        'DataGridViewCollectionEntry
        '
        Me.DataGridViewCollectionEntry.AllowUserToAddRows = False
        Me.DataGridViewCollectionEntry.AllowUserToDeleteRows = False
        Me.DataGridViewCollectionEntry.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewCollectionEntry.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCollectionEntry.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CollectionRequestForm, Me.dgvCollectionID, Me.dgvCollectionType, Me.CollectionCurrency, Me.CollectionMethod, Me.dgvCollectionBy, Me.dgvCollectionAmount, Me.dgvCollectionByDesignation, Me.dgvCollectionByDepartment, Me.dgvCollectionDate, Me.CollectionRemarks, Me.CollectionEntryBy, Me.CollectionEntryOn, Me.dgvCollectionStatus, Me.CollectionVoidBy, Me.CollectionVoidFor, Me.CollectionVoidOn})
        Me.DataGridViewCollectionEntry.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewCollectionEntry.Location = New System.Drawing.Point(565, 36)
        Me.DataGridViewCollectionEntry.Name = "DataGridViewCollectionEntry"
        Me.DataGridViewCollectionEntry.ReadOnly = True
        Me.DataGridViewCollectionEntry.RowHeadersWidth = 30
        Me.DataGridViewCollectionEntry.Size = New System.Drawing.Size(395, 521)
        Me.DataGridViewCollectionEntry.TabIndex = 927
        Me.DataGridViewCollectionEntry.Visible = False
        '
        'CollectionRequestForm
        '
        Me.CollectionRequestForm.HeaderText = "Request Form"
        Me.CollectionRequestForm.Name = "CollectionRequestForm"
        Me.CollectionRequestForm.ReadOnly = True
        Me.CollectionRequestForm.Width = 120
        '
        'dgvCollectionID
        '
        Me.dgvCollectionID.HeaderText = "CollectionID"
        Me.dgvCollectionID.MinimumWidth = 6
        Me.dgvCollectionID.Name = "dgvCollectionID"
        Me.dgvCollectionID.ReadOnly = True
        Me.dgvCollectionID.Width = 125
        '
        'dgvCollectionType
        '
        Me.dgvCollectionType.HeaderText = "Type"
        Me.dgvCollectionType.MinimumWidth = 6
        Me.dgvCollectionType.Name = "dgvCollectionType"
        Me.dgvCollectionType.ReadOnly = True
        Me.dgvCollectionType.Width = 60
        '
        'CollectionCurrency
        '
        Me.CollectionCurrency.HeaderText = "Currency"
        Me.CollectionCurrency.MinimumWidth = 6
        Me.CollectionCurrency.Name = "CollectionCurrency"
        Me.CollectionCurrency.ReadOnly = True
        Me.CollectionCurrency.Width = 80
        '
        'CollectionMethod
        '
        Me.CollectionMethod.HeaderText = "Method"
        Me.CollectionMethod.MinimumWidth = 6
        Me.CollectionMethod.Name = "CollectionMethod"
        Me.CollectionMethod.ReadOnly = True
        Me.CollectionMethod.Width = 125
        '
        'dgvCollectionBy
        '
        Me.dgvCollectionBy.HeaderText = "Collection By"
        Me.dgvCollectionBy.MinimumWidth = 6
        Me.dgvCollectionBy.Name = "dgvCollectionBy"
        Me.dgvCollectionBy.ReadOnly = True
        Me.dgvCollectionBy.Width = 125
        '
        'dgvCollectionAmount
        '
        Me.dgvCollectionAmount.HeaderText = "Amount"
        Me.dgvCollectionAmount.MinimumWidth = 6
        Me.dgvCollectionAmount.Name = "dgvCollectionAmount"
        Me.dgvCollectionAmount.ReadOnly = True
        Me.dgvCollectionAmount.Width = 125
        '
        'dgvCollectionByDesignation
        '
        Me.dgvCollectionByDesignation.HeaderText = "Designation"
        Me.dgvCollectionByDesignation.MinimumWidth = 6
        Me.dgvCollectionByDesignation.Name = "dgvCollectionByDesignation"
        Me.dgvCollectionByDesignation.ReadOnly = True
        Me.dgvCollectionByDesignation.Width = 125
        '
        'dgvCollectionByDepartment
        '
        Me.dgvCollectionByDepartment.HeaderText = "Department"
        Me.dgvCollectionByDepartment.MinimumWidth = 6
        Me.dgvCollectionByDepartment.Name = "dgvCollectionByDepartment"
        Me.dgvCollectionByDepartment.ReadOnly = True
        Me.dgvCollectionByDepartment.Width = 125
        '
        'dgvCollectionDate
        '
        Me.dgvCollectionDate.HeaderText = "Date"
        Me.dgvCollectionDate.MinimumWidth = 6
        Me.dgvCollectionDate.Name = "dgvCollectionDate"
        Me.dgvCollectionDate.ReadOnly = True
        Me.dgvCollectionDate.Width = 125
        '
        'CollectionRemarks
        '
        Me.CollectionRemarks.HeaderText = "Remarks"
        Me.CollectionRemarks.MinimumWidth = 6
        Me.CollectionRemarks.Name = "CollectionRemarks"
        Me.CollectionRemarks.ReadOnly = True
        Me.CollectionRemarks.Width = 125
        '
        'CollectionEntryBy
        '
        Me.CollectionEntryBy.HeaderText = "EntryBy"
        Me.CollectionEntryBy.MinimumWidth = 6
        Me.CollectionEntryBy.Name = "CollectionEntryBy"
        Me.CollectionEntryBy.ReadOnly = True
        Me.CollectionEntryBy.Width = 125
        '
        'CollectionEntryOn
        '
        Me.CollectionEntryOn.HeaderText = "EntryOn"
        Me.CollectionEntryOn.MinimumWidth = 6
        Me.CollectionEntryOn.Name = "CollectionEntryOn"
        Me.CollectionEntryOn.ReadOnly = True
        Me.CollectionEntryOn.Width = 125
        '
        'dgvCollectionStatus
        '
        Me.dgvCollectionStatus.HeaderText = "Status"
        Me.dgvCollectionStatus.MinimumWidth = 6
        Me.dgvCollectionStatus.Name = "dgvCollectionStatus"
        Me.dgvCollectionStatus.ReadOnly = True
        Me.dgvCollectionStatus.Width = 125
        '
        'CollectionVoidBy
        '
        Me.CollectionVoidBy.HeaderText = "Void By"
        Me.CollectionVoidBy.MinimumWidth = 6
        Me.CollectionVoidBy.Name = "CollectionVoidBy"
        Me.CollectionVoidBy.ReadOnly = True
        Me.CollectionVoidBy.Width = 125
        '
        'CollectionVoidFor
        '
        Me.CollectionVoidFor.HeaderText = "Void For"
        Me.CollectionVoidFor.MinimumWidth = 6
        Me.CollectionVoidFor.Name = "CollectionVoidFor"
        Me.CollectionVoidFor.ReadOnly = True
        Me.CollectionVoidFor.Width = 125
        '
        'CollectionVoidOn
        '
        Me.CollectionVoidOn.HeaderText = "Void On"
        Me.CollectionVoidOn.MinimumWidth = 6
        Me.CollectionVoidOn.Name = "CollectionVoidOn"
        Me.CollectionVoidOn.ReadOnly = True
        Me.CollectionVoidOn.Width = 125
        '
        'Airline_VoidRequest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 610)
        Me.Controls.Add(Me.DataGridViewCollectionEntry)
        Me.Controls.Add(Me.DataGridViewCollectionFundTransfer)
        Me.Controls.Add(Me.DataGridViewCollectionFundDeposit)
        Me.Controls.Add(Me.DataGridViewMailParcel)
        Me.Controls.Add(Me.DataGridViewBankDeposit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxRequestForm)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DataGridViewPendingRequest)
        Me.Controls.Add(Me.ButtonVOIDReport)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonVoid)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.TextBoxPaymentStatusUpdateFor)
        Me.Controls.Add(Me.LabelReceiveDate)
        Me.Controls.Add(Me.TextBoxReceiveDate)
        Me.Controls.Add(Me.LabelReceiptNumber)
        Me.Controls.Add(Me.TextBoxReceiptNumber)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.DataGridViewPaymentCollection)
        Me.Name = "Airline_VoidRequest"
        Me.Text = "Airline Void Request"
        CType(Me.DataGridViewPendingRequest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewPaymentCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewBankDeposit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewMailParcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewCollectionFundDeposit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewCollectionFundTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewCollectionEntry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
