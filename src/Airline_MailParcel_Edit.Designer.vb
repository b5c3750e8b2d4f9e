<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Airline_MailParcel_Edit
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
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonVoid = New System.Windows.Forms.Button()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxParcelStatusUpdateFor = New System.Windows.Forms.TextBox()
        Me.LabelReceiveDate = New System.Windows.Forms.Label()
        Me.TextBoxParcelDate = New System.Windows.Forms.TextBox()
        Me.LabelParcelID = New System.Windows.Forms.Label()
        Me.TextBoxParcelID = New System.Windows.Forms.TextBox()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSendEmailSetting = New System.Windows.Forms.GroupBox()
        Me.ButtonEmailSave = New System.Windows.Forms.Button()
        Me.ButtonSendEmail = New System.Windows.Forms.Button()
        Me.LabelEmailTo = New System.Windows.Forms.Label()
        Me.TextBoxEmailTo = New System.Windows.Forms.TextBox()
        Me.DataGridViewPendingRequest = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequestBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonVOIDReport = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ParcelID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParcelDate = New AlnoLia.CalendarColumn()
        Me.Active = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ParcelSender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParcelReceiver = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalBill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetBill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CashPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sector = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChalanIssueAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlightNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusUpdateBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusUpdateFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusUpdateOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSendEmailSetting.SuspendLayout()
        CType(Me.DataGridViewPendingRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonShow
        '
        Me.ButtonShow.Location = New System.Drawing.Point(394, 27)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(75, 23)
        Me.ButtonShow.TabIndex = 276
        Me.ButtonShow.Text = "Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Receipt No."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Receive Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.HeaderText = "Receive Date"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Received From"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Currency"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Method"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Details"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle2.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn10.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle3.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn11.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Invoice Number"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "PNR"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Flight Number"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Update By"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Update On"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'ButtonVoid
        '
        Me.ButtonVoid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVoid.Location = New System.Drawing.Point(843, 442)
        Me.ButtonVoid.Name = "ButtonVoid"
        Me.ButtonVoid.Size = New System.Drawing.Size(162, 42)
        Me.ButtonVoid.TabIndex = 275
        Me.ButtonVoid.Text = "&Void"
        Me.ButtonVoid.UseVisualStyleBackColor = True
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(4, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(176, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(814, 11)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(186, 43)
        Me.GroupBoxSearch.TabIndex = 274
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemarks.Location = New System.Drawing.Point(272, 411)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(33, 17)
        Me.LabelRemarks.TabIndex = 273
        Me.LabelRemarks.Text = "For:"
        '
        'TextBoxParcelStatusUpdateFor
        '
        Me.TextBoxParcelStatusUpdateFor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxParcelStatusUpdateFor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxParcelStatusUpdateFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxParcelStatusUpdateFor.Location = New System.Drawing.Point(306, 408)
        Me.TextBoxParcelStatusUpdateFor.MaxLength = 100
        Me.TextBoxParcelStatusUpdateFor.Name = "TextBoxParcelStatusUpdateFor"
        Me.TextBoxParcelStatusUpdateFor.Size = New System.Drawing.Size(330, 23)
        Me.TextBoxParcelStatusUpdateFor.TabIndex = 267
        '
        'LabelReceiveDate
        '
        Me.LabelReceiveDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelReceiveDate.AutoSize = True
        Me.LabelReceiveDate.BackColor = System.Drawing.Color.Transparent
        Me.LabelReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReceiveDate.Location = New System.Drawing.Point(433, 386)
        Me.LabelReceiveDate.Name = "LabelReceiveDate"
        Me.LabelReceiveDate.Size = New System.Drawing.Size(42, 17)
        Me.LabelReceiveDate.TabIndex = 272
        Me.LabelReceiveDate.Text = "Date:"
        '
        'TextBoxParcelDate
        '
        Me.TextBoxParcelDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxParcelDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxParcelDate.Enabled = False
        Me.TextBoxParcelDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxParcelDate.Location = New System.Drawing.Point(478, 383)
        Me.TextBoxParcelDate.MaxLength = 100
        Me.TextBoxParcelDate.Name = "TextBoxParcelDate"
        Me.TextBoxParcelDate.Size = New System.Drawing.Size(158, 23)
        Me.TextBoxParcelDate.TabIndex = 266
        '
        'LabelParcelID
        '
        Me.LabelParcelID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelParcelID.AutoSize = True
        Me.LabelParcelID.BackColor = System.Drawing.Color.Transparent
        Me.LabelParcelID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelParcelID.Location = New System.Drawing.Point(272, 386)
        Me.LabelParcelID.Name = "LabelParcelID"
        Me.LabelParcelID.Size = New System.Drawing.Size(25, 17)
        Me.LabelParcelID.TabIndex = 271
        Me.LabelParcelID.Text = "ID:"
        '
        'TextBoxParcelID
        '
        Me.TextBoxParcelID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxParcelID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxParcelID.Enabled = False
        Me.TextBoxParcelID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxParcelID.Location = New System.Drawing.Point(306, 383)
        Me.TextBoxParcelID.MaxLength = 100
        Me.TextBoxParcelID.Name = "TextBoxParcelID"
        Me.TextBoxParcelID.Size = New System.Drawing.Size(125, 23)
        Me.TextBoxParcelID.TabIndex = 265
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(267, 27)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(122, 23)
        Me.DTPTo.TabIndex = 264
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.BackColor = System.Drawing.Color.Transparent
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateTo.Location = New System.Drawing.Point(200, 30)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(63, 17)
        Me.LabelDateTo.TabIndex = 270
        Me.LabelDateTo.Text = "Date To:"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(85, 27)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(110, 23)
        Me.DTPFrom.TabIndex = 263
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.BackColor = System.Drawing.Color.Transparent
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateFrom.Location = New System.Drawing.Point(4, 30)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(78, 17)
        Me.LabelDateFrom.TabIndex = 269
        Me.LabelDateFrom.Text = "Date From:"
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ParcelID, Me.ParcelDate, Me.Active, Me.ParcelSender, Me.ParcelReceiver, Me.TotalBill, Me.VAT, Me.Discount, Me.NetBill, Me.CashPayment, Me.EntryBy, Me.EntryOn, Me.Sector, Me.ChalanIssueAddress, Me.FlightNo, Me.StatusUpdateBy, Me.StatusUpdateFor, Me.StatusUpdateOn})
        Me.DataGridView1.Location = New System.Drawing.Point(275, 60)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(730, 317)
        Me.DataGridView1.TabIndex = 268
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Update For"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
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
        Me.GroupBoxSendEmailSetting.Location = New System.Drawing.Point(639, 384)
        Me.GroupBoxSendEmailSetting.Name = "GroupBoxSendEmailSetting"
        Me.GroupBoxSendEmailSetting.Size = New System.Drawing.Size(365, 47)
        Me.GroupBoxSendEmailSetting.TabIndex = 277
        Me.GroupBoxSendEmailSetting.TabStop = False
        '
        'ButtonEmailSave
        '
        Me.ButtonEmailSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEmailSave.Location = New System.Drawing.Point(208, 14)
        Me.ButtonEmailSave.Name = "ButtonEmailSave"
        Me.ButtonEmailSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonEmailSave.TabIndex = 282
        Me.ButtonEmailSave.Text = "Save"
        '
        'ButtonSendEmail
        '
        Me.ButtonSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendEmail.Location = New System.Drawing.Point(284, 14)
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
        Me.TextBoxEmailTo.Size = New System.Drawing.Size(143, 20)
        Me.TextBoxEmailTo.TabIndex = 275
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
        Me.DataGridViewPendingRequest.Location = New System.Drawing.Point(5, 60)
        Me.DataGridViewPendingRequest.Name = "DataGridViewPendingRequest"
        Me.DataGridViewPendingRequest.RowHeadersVisible = False
        Me.DataGridViewPendingRequest.Size = New System.Drawing.Size(266, 317)
        Me.DataGridViewPendingRequest.TabIndex = 279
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
        'ButtonVOIDReport
        '
        Me.ButtonVOIDReport.Location = New System.Drawing.Point(471, 27)
        Me.ButtonVOIDReport.Name = "ButtonVOIDReport"
        Me.ButtonVOIDReport.Size = New System.Drawing.Size(88, 23)
        Me.ButtonVOIDReport.TabIndex = 280
        Me.ButtonVOIDReport.Text = "VOID Report"
        Me.ButtonVOIDReport.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Location = New System.Drawing.Point(109, 386)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(162, 46)
        Me.ButtonCancel.TabIndex = 281
        Me.ButtonCancel.Text = "&Cancel Request"
        Me.ButtonCancel.UseVisualStyleBackColor = True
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
        'CashPayment
        '
        Me.CashPayment.HeaderText = "CashPayment"
        Me.CashPayment.Name = "CashPayment"
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "EntryBy"
        Me.EntryBy.Name = "EntryBy"
        '
        'EntryOn
        '
        DataGridViewCellStyle4.Format = "dd/MM/yyyy HH:mm:ss.fff"
        Me.EntryOn.DefaultCellStyle = DataGridViewCellStyle4
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.Visible = False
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
        'StatusUpdateBy
        '
        Me.StatusUpdateBy.HeaderText = "Update By"
        Me.StatusUpdateBy.Name = "StatusUpdateBy"
        '
        'StatusUpdateFor
        '
        Me.StatusUpdateFor.HeaderText = "Update For"
        Me.StatusUpdateFor.Name = "StatusUpdateFor"
        '
        'StatusUpdateOn
        '
        Me.StatusUpdateOn.HeaderText = "Update On"
        Me.StatusUpdateOn.Name = "StatusUpdateOn"
        '
        'Airline_MailParcel_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 492)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonVOIDReport)
        Me.Controls.Add(Me.DataGridViewPendingRequest)
        Me.Controls.Add(Me.GroupBoxSendEmailSetting)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.ButtonVoid)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.TextBoxParcelStatusUpdateFor)
        Me.Controls.Add(Me.LabelReceiveDate)
        Me.Controls.Add(Me.TextBoxParcelDate)
        Me.Controls.Add(Me.LabelParcelID)
        Me.Controls.Add(Me.TextBoxParcelID)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Airline_MailParcel_Edit"
        Me.Text = "Airline_MailParcel_Edit"
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSendEmailSetting.ResumeLayout(False)
        Me.GroupBoxSendEmailSetting.PerformLayout()
        CType(Me.DataGridViewPendingRequest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonVoid As System.Windows.Forms.Button
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents LabelRemarks As System.Windows.Forms.Label
    Friend WithEvents TextBoxParcelStatusUpdateFor As TextBox
    Friend WithEvents LabelReceiveDate As Label
    Friend WithEvents TextBoxParcelDate As TextBox
    Friend WithEvents LabelParcelID As Label
    Friend WithEvents TextBoxParcelID As TextBox
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents LabelDateTo As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents LabelDateFrom As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBoxSendEmailSetting As GroupBox
    Friend WithEvents ButtonSendEmail As Button
    Friend WithEvents LabelEmailTo As Label
    Friend WithEvents TextBoxEmailTo As TextBox
    Friend WithEvents ButtonEmailSave As Button
    Friend WithEvents DataGridViewPendingRequest As DataGridView
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents RequestFor As DataGridViewTextBoxColumn
    Friend WithEvents RequestBy As DataGridViewTextBoxColumn
    Friend WithEvents ButtonVOIDReport As Button
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents ParcelID As DataGridViewTextBoxColumn
    Friend WithEvents ParcelDate As CalendarColumn
    Friend WithEvents Active As DataGridViewCheckBoxColumn
    Friend WithEvents ParcelSender As DataGridViewTextBoxColumn
    Friend WithEvents ParcelReceiver As DataGridViewTextBoxColumn
    Friend WithEvents TotalBill As DataGridViewTextBoxColumn
    Friend WithEvents VAT As DataGridViewTextBoxColumn
    Friend WithEvents Discount As DataGridViewTextBoxColumn
    Friend WithEvents NetBill As DataGridViewTextBoxColumn
    Friend WithEvents CashPayment As DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As DataGridViewTextBoxColumn
    Friend WithEvents EntryOn As DataGridViewTextBoxColumn
    Friend WithEvents Sector As DataGridViewTextBoxColumn
    Friend WithEvents ChalanIssueAddress As DataGridViewTextBoxColumn
    Friend WithEvents FlightNo As DataGridViewTextBoxColumn
    Friend WithEvents StatusUpdateBy As DataGridViewTextBoxColumn
    Friend WithEvents StatusUpdateFor As DataGridViewTextBoxColumn
    Friend WithEvents StatusUpdateOn As DataGridViewTextBoxColumn
End Class
