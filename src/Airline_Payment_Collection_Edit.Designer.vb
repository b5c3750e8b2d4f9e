<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Airline_Payment_Collection_Edit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
        Me.ButtonVoid = New System.Windows.Forms.Button()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New CalendarColumn()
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
        Me.ButtonVOIDReport = New System.Windows.Forms.Button()
        Me.DataGridViewPendingRequest = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSendEmailSetting = New System.Windows.Forms.GroupBox()
        Me.ButtonEmailSave = New System.Windows.Forms.Button()
        Me.ButtonSendEmail = New System.Windows.Forms.Button()
        Me.LabelEmailTo = New System.Windows.Forms.Label()
        Me.TextBoxEmailTo = New System.Windows.Forms.TextBox()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ReceiptNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New CalendarColumn()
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
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewPendingRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSendEmailSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonVoid
        '
        Me.ButtonVoid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVoid.Location = New System.Drawing.Point(791, 401)
        Me.ButtonVoid.Name = "ButtonVoid"
        Me.ButtonVoid.Size = New System.Drawing.Size(162, 42)
        Me.ButtonVoid.TabIndex = 261
        Me.ButtonVoid.Text = "&Void"
        Me.ButtonVoid.UseVisualStyleBackColor = True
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
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(255, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(686, 11)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(267, 43)
        Me.GroupBoxSearch.TabIndex = 259
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemarks.Location = New System.Drawing.Point(273, 373)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(29, 17)
        Me.LabelRemarks.TabIndex = 258
        Me.LabelRemarks.Text = "For"
        '
        'TextBoxPaymentStatusUpdateFor
        '
        Me.TextBoxPaymentStatusUpdateFor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPaymentStatusUpdateFor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPaymentStatusUpdateFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPaymentStatusUpdateFor.Location = New System.Drawing.Point(356, 371)
        Me.TextBoxPaymentStatusUpdateFor.MaxLength = 100
        Me.TextBoxPaymentStatusUpdateFor.Name = "TextBoxPaymentStatusUpdateFor"
        Me.TextBoxPaymentStatusUpdateFor.Size = New System.Drawing.Size(307, 23)
        Me.TextBoxPaymentStatusUpdateFor.TabIndex = 252
        '
        'LabelReceiveDate
        '
        Me.LabelReceiveDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelReceiveDate.AutoSize = True
        Me.LabelReceiveDate.BackColor = System.Drawing.Color.Transparent
        Me.LabelReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReceiveDate.Location = New System.Drawing.Point(452, 349)
        Me.LabelReceiveDate.Name = "LabelReceiveDate"
        Me.LabelReceiveDate.Size = New System.Drawing.Size(93, 17)
        Me.LabelReceiveDate.TabIndex = 257
        Me.LabelReceiveDate.Text = "Receive Date"
        '
        'TextBoxReceiveDate
        '
        Me.TextBoxReceiveDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceiveDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiveDate.Enabled = False
        Me.TextBoxReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReceiveDate.Location = New System.Drawing.Point(546, 346)
        Me.TextBoxReceiveDate.MaxLength = 100
        Me.TextBoxReceiveDate.Name = "TextBoxReceiveDate"
        Me.TextBoxReceiveDate.Size = New System.Drawing.Size(117, 23)
        Me.TextBoxReceiveDate.TabIndex = 251
        '
        'LabelReceiptNumber
        '
        Me.LabelReceiptNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelReceiptNumber.AutoSize = True
        Me.LabelReceiptNumber.BackColor = System.Drawing.Color.Transparent
        Me.LabelReceiptNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReceiptNumber.Location = New System.Drawing.Point(273, 349)
        Me.LabelReceiptNumber.Name = "LabelReceiptNumber"
        Me.LabelReceiptNumber.Size = New System.Drawing.Size(82, 17)
        Me.LabelReceiptNumber.TabIndex = 256
        Me.LabelReceiptNumber.Text = "Receipt No."
        '
        'TextBoxReceiptNumber
        '
        Me.TextBoxReceiptNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceiptNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiptNumber.Enabled = False
        Me.TextBoxReceiptNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReceiptNumber.Location = New System.Drawing.Point(356, 346)
        Me.TextBoxReceiptNumber.MaxLength = 100
        Me.TextBoxReceiptNumber.Name = "TextBoxReceiptNumber"
        Me.TextBoxReceiptNumber.Size = New System.Drawing.Size(93, 23)
        Me.TextBoxReceiptNumber.TabIndex = 250
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(263, 27)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(122, 23)
        Me.DTPTo.TabIndex = 249
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.BackColor = System.Drawing.Color.Transparent
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateTo.Location = New System.Drawing.Point(197, 30)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(59, 17)
        Me.LabelDateTo.TabIndex = 255
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(78, 27)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(110, 23)
        Me.DTPFrom.TabIndex = 248
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.BackColor = System.Drawing.Color.Transparent
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateFrom.Location = New System.Drawing.Point(1, 30)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(74, 17)
        Me.LabelDateFrom.TabIndex = 254
        Me.LabelDateFrom.Text = "Date From"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReceiptNo, Me.ReceiveDate, Me.PaymentStatus, Me.ReceiveFromType, Me.ReceiveFrom, Me.Currency, Me.CashPayment, Me.OtherPayment, Me.OtherPaymentMethod, Me.EntryBy, Me.OtherPaymentDetails, Me.Note, Me.EntryOn, Me.InvoiceNumber, Me.PNR, Me.FlightNumber, Me.PaymentStatusUpdateBy, Me.PaymentStatusUpdateFor, Me.PaymentStatusUpdateOn, Me.RequestStatus})
        Me.DataGridView1.Location = New System.Drawing.Point(276, 60)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(678, 279)
        Me.DataGridView1.TabIndex = 253
        '
        'ButtonShow
        '
        Me.ButtonShow.Location = New System.Drawing.Point(395, 27)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(75, 23)
        Me.ButtonShow.TabIndex = 262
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
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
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
        DataGridViewCellStyle2.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn10.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle3.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle3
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
        'ButtonVOIDReport
        '
        Me.ButtonVOIDReport.Location = New System.Drawing.Point(473, 27)
        Me.ButtonVOIDReport.Name = "ButtonVOIDReport"
        Me.ButtonVOIDReport.Size = New System.Drawing.Size(88, 23)
        Me.ButtonVOIDReport.TabIndex = 281
        Me.ButtonVOIDReport.Text = "VOID Report"
        Me.ButtonVOIDReport.UseVisualStyleBackColor = True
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
        Me.DataGridViewPendingRequest.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.RequestFor, Me.RequestBy})
        Me.DataGridViewPendingRequest.Location = New System.Drawing.Point(4, 59)
        Me.DataGridViewPendingRequest.Name = "DataGridViewPendingRequest"
        Me.DataGridViewPendingRequest.RowHeadersVisible = False
        Me.DataGridViewPendingRequest.RowHeadersWidth = 51
        Me.DataGridViewPendingRequest.Size = New System.Drawing.Size(266, 280)
        Me.DataGridViewPendingRequest.TabIndex = 282
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.MinimumWidth = 6
        Me.ID.Name = "ID"
        Me.ID.Width = 125
        '
        'RequestFor
        '
        Me.RequestFor.HeaderText = "Request For"
        Me.RequestFor.MinimumWidth = 6
        Me.RequestFor.Name = "RequestFor"
        Me.RequestFor.Width = 200
        '
        'RequestBy
        '
        Me.RequestBy.HeaderText = "Request By"
        Me.RequestBy.MinimumWidth = 6
        Me.RequestBy.Name = "RequestBy"
        Me.RequestBy.Width = 125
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
        Me.GroupBoxSendEmailSetting.Location = New System.Drawing.Point(666, 345)
        Me.GroupBoxSendEmailSetting.Name = "GroupBoxSendEmailSetting"
        Me.GroupBoxSendEmailSetting.Size = New System.Drawing.Size(287, 48)
        Me.GroupBoxSendEmailSetting.TabIndex = 283
        Me.GroupBoxSendEmailSetting.TabStop = False
        '
        'ButtonEmailSave
        '
        Me.ButtonEmailSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEmailSave.Location = New System.Drawing.Point(130, 14)
        Me.ButtonEmailSave.Name = "ButtonEmailSave"
        Me.ButtonEmailSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonEmailSave.TabIndex = 282
        Me.ButtonEmailSave.Text = "Save"
        '
        'ButtonSendEmail
        '
        Me.ButtonSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendEmail.Location = New System.Drawing.Point(206, 14)
        Me.ButtonSendEmail.Name = "ButtonSendEmail"
        Me.ButtonSendEmail.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSendEmail.TabIndex = 277
        Me.ButtonSendEmail.Text = "Send"
        '
        'LabelEmailTo
        '
        Me.LabelEmailTo.AutoSize = True
        Me.LabelEmailTo.Location = New System.Drawing.Point(10, 19)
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
        Me.TextBoxEmailTo.Location = New System.Drawing.Point(61, 15)
        Me.TextBoxEmailTo.Name = "TextBoxEmailTo"
        Me.TextBoxEmailTo.Size = New System.Drawing.Size(65, 20)
        Me.TextBoxEmailTo.TabIndex = 275
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Location = New System.Drawing.Point(108, 347)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(162, 45)
        Me.ButtonCancel.TabIndex = 284
        Me.ButtonCancel.Text = "&Cancel Request"
        Me.ButtonCancel.UseVisualStyleBackColor = True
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
        Me.ReceiveDate.Width = 80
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CashPayment.DefaultCellStyle = DataGridViewCellStyle4
        Me.CashPayment.HeaderText = "Cash Payment"
        Me.CashPayment.MinimumWidth = 6
        Me.CashPayment.Name = "CashPayment"
        '
        'OtherPayment
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OtherPayment.DefaultCellStyle = DataGridViewCellStyle5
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
        DataGridViewCellStyle6.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.EntryOn.DefaultCellStyle = DataGridViewCellStyle6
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
        'Airline_Payment_Collection_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 453)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.GroupBoxSendEmailSetting)
        Me.Controls.Add(Me.DataGridViewPendingRequest)
        Me.Controls.Add(Me.ButtonVOIDReport)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.ButtonVoid)
        Me.Controls.Add(Me.GroupBoxSearch)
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
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Airline_Payment_Collection_Edit"
        Me.Text = "Payment Collection Edit"
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewPendingRequest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSendEmailSetting.ResumeLayout(False)
        Me.GroupBoxSendEmailSetting.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonVoid As System.Windows.Forms.Button
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents LabelRemarks As System.Windows.Forms.Label
    Friend WithEvents TextBoxPaymentStatusUpdateFor As System.Windows.Forms.TextBox
    Friend WithEvents LabelReceiveDate As System.Windows.Forms.Label
    Friend WithEvents TextBoxReceiveDate As System.Windows.Forms.TextBox
    Friend WithEvents LabelReceiptNumber As System.Windows.Forms.Label
    Friend WithEvents TextBoxReceiptNumber As System.Windows.Forms.TextBox
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDateTo As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDateFrom As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents ButtonVOIDReport As System.Windows.Forms.Button
    Friend WithEvents DataGridViewPendingRequest As System.Windows.Forms.DataGridView
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RequestFor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RequestBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBoxSendEmailSetting As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonEmailSave As System.Windows.Forms.Button
    Friend WithEvents ButtonSendEmail As System.Windows.Forms.Button
    Friend WithEvents LabelEmailTo As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmailTo As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ReceiptNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiveDate As CalendarColumn
    Friend WithEvents PaymentStatus As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ReceiveFromType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiveFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Currency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CashPayment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherPayment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherPaymentMethod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OtherPaymentDetails As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Note As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InvoiceNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PNR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FlightNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentStatusUpdateBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentStatusUpdateFor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentStatusUpdateOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RequestStatus As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
