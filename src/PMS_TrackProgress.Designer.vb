<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_TrackProgress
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PMS_TrackProgress))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewPaymentProgress = New System.Windows.Forms.DataGridView()
        Me.TrackNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelTotalAmount = New System.Windows.Forms.Label()
        Me.ButtonRefresh = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTrackReportGenerate = New System.Windows.Forms.DataGridView()
        Me.ReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportTrackNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PatientName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportDeliveryStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CheckBoxTrackRegistrationPayment = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTrackReportGenerate = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTrackExpenses = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTrackExpenses = New System.Windows.Forms.DataGridView()
        Me.ExpenseFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpenseDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpenseAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpenseEntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelTotalExpense = New System.Windows.Forms.Label()
        Me.CheckBoxTrackAccommodationPayment = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelTotalAccommodationAmount = New System.Windows.Forms.Label()
        Me.DataGridViewTrackAccommodation = New System.Windows.Forms.DataGridView()
        Me.AccommodationTrack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceivedOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceivedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelTotalNumberofReport = New System.Windows.Forms.Label()
        Me.LabelUndeliveredReport = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelDeliveredReport = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.DataGridViewPaymentProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewTrackReportGenerate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewTrackExpenses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewTrackAccommodation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "From"
        '
        'DateTimePickerTimeFrom
        '
        Me.DateTimePickerTimeFrom.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(143, 2)
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.DateTimePickerTimeFrom.ShowUpDown = True
        Me.DateTimePickerTimeFrom.Size = New System.Drawing.Size(93, 22)
        Me.DateTimePickerTimeFrom.TabIndex = 8
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(29, 2)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(109, 22)
        Me.DTPFrom.TabIndex = 7
        '
        'DataGridViewPaymentProgress
        '
        Me.DataGridViewPaymentProgress.AllowUserToAddRows = False
        Me.DataGridViewPaymentProgress.AllowUserToDeleteRows = False
        Me.DataGridViewPaymentProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewPaymentProgress.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewPaymentProgress.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TrackNumber, Me.PaymentOn, Me.PaymentAmount, Me.EntryBy})
        Me.DataGridViewPaymentProgress.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewPaymentProgress.Location = New System.Drawing.Point(3, 29)
        Me.DataGridViewPaymentProgress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridViewPaymentProgress.Name = "DataGridViewPaymentProgress"
        Me.DataGridViewPaymentProgress.ReadOnly = True
        Me.DataGridViewPaymentProgress.RowHeadersVisible = False
        Me.DataGridViewPaymentProgress.Size = New System.Drawing.Size(388, 75)
        Me.DataGridViewPaymentProgress.TabIndex = 16
        '
        'TrackNumber
        '
        Me.TrackNumber.HeaderText = "Track Number"
        Me.TrackNumber.Name = "TrackNumber"
        Me.TrackNumber.ReadOnly = True
        '
        'PaymentOn
        '
        Me.PaymentOn.HeaderText = "PaymentOn"
        Me.PaymentOn.Name = "PaymentOn"
        Me.PaymentOn.ReadOnly = True
        Me.PaymentOn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PaymentOn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PaymentAmount
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PaymentAmount.DefaultCellStyle = DataGridViewCellStyle13
        Me.PaymentAmount.HeaderText = "Payment Amount"
        Me.PaymentAmount.Name = "PaymentAmount"
        Me.PaymentAmount.ReadOnly = True
        Me.PaymentAmount.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PaymentAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "Entry By"
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        Me.EntryBy.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EntryBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LabelTotalAmount
        '
        Me.LabelTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalAmount.Location = New System.Drawing.Point(131, 108)
        Me.LabelTotalAmount.Name = "LabelTotalAmount"
        Me.LabelTotalAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelTotalAmount.Size = New System.Drawing.Size(172, 16)
        Me.LabelTotalAmount.TabIndex = 17
        Me.LabelTotalAmount.Text = "TotalAmount"
        '
        'ButtonRefresh
        '
        Me.ButtonRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRefresh.Location = New System.Drawing.Point(1072, 366)
        Me.ButtonRefresh.Name = "ButtonRefresh"
        Me.ButtonRefresh.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRefresh.TabIndex = 18
        Me.ButtonRefresh.Text = "Refresh"
        Me.ButtonRefresh.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(0, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Total Payment:"
        '
        'Timer1
        '
        Me.Timer1.Interval = 6000
        '
        'DataGridViewTrackReportGenerate
        '
        Me.DataGridViewTrackReportGenerate.AllowUserToAddRows = False
        Me.DataGridViewTrackReportGenerate.AllowUserToDeleteRows = False
        Me.DataGridViewTrackReportGenerate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewTrackReportGenerate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewTrackReportGenerate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReportName, Me.ReportTrackNumber, Me.PatientName, Me.ReportDeliveryStatus})
        Me.DataGridViewTrackReportGenerate.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewTrackReportGenerate.Location = New System.Drawing.Point(3, 144)
        Me.DataGridViewTrackReportGenerate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridViewTrackReportGenerate.Name = "DataGridViewTrackReportGenerate"
        Me.DataGridViewTrackReportGenerate.ReadOnly = True
        Me.DataGridViewTrackReportGenerate.RowHeadersVisible = False
        Me.DataGridViewTrackReportGenerate.Size = New System.Drawing.Size(388, 169)
        Me.DataGridViewTrackReportGenerate.TabIndex = 21
        '
        'ReportName
        '
        Me.ReportName.HeaderText = "Report Name"
        Me.ReportName.Name = "ReportName"
        Me.ReportName.ReadOnly = True
        Me.ReportName.Width = 150
        '
        'ReportTrackNumber
        '
        Me.ReportTrackNumber.HeaderText = "TrackNumber"
        Me.ReportTrackNumber.Name = "ReportTrackNumber"
        Me.ReportTrackNumber.ReadOnly = True
        Me.ReportTrackNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReportTrackNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PatientName
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.PatientName.DefaultCellStyle = DataGridViewCellStyle14
        Me.PatientName.HeaderText = "Patient Name"
        Me.PatientName.Name = "PatientName"
        Me.PatientName.ReadOnly = True
        Me.PatientName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PatientName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ReportDeliveryStatus
        '
        Me.ReportDeliveryStatus.HeaderText = "Delivered"
        Me.ReportDeliveryStatus.Name = "ReportDeliveryStatus"
        Me.ReportDeliveryStatus.ReadOnly = True
        Me.ReportDeliveryStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReportDeliveryStatus.Width = 60
        '
        'CheckBoxTrackRegistrationPayment
        '
        Me.CheckBoxTrackRegistrationPayment.AutoSize = True
        Me.CheckBoxTrackRegistrationPayment.Checked = True
        Me.CheckBoxTrackRegistrationPayment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxTrackRegistrationPayment.Location = New System.Drawing.Point(240, 12)
        Me.CheckBoxTrackRegistrationPayment.Name = "CheckBoxTrackRegistrationPayment"
        Me.CheckBoxTrackRegistrationPayment.Size = New System.Drawing.Size(157, 17)
        Me.CheckBoxTrackRegistrationPayment.TabIndex = 26
        Me.CheckBoxTrackRegistrationPayment.Text = "Track Registration Payment"
        Me.CheckBoxTrackRegistrationPayment.UseVisualStyleBackColor = True
        '
        'CheckBoxTrackReportGenerate
        '
        Me.CheckBoxTrackReportGenerate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxTrackReportGenerate.AutoSize = True
        Me.CheckBoxTrackReportGenerate.Location = New System.Drawing.Point(261, 126)
        Me.CheckBoxTrackReportGenerate.Name = "CheckBoxTrackReportGenerate"
        Me.CheckBoxTrackReportGenerate.Size = New System.Drawing.Size(136, 17)
        Me.CheckBoxTrackReportGenerate.TabIndex = 27
        Me.CheckBoxTrackReportGenerate.Text = "Track Report Generate"
        Me.CheckBoxTrackReportGenerate.UseVisualStyleBackColor = True
        '
        'CheckBoxTrackExpenses
        '
        Me.CheckBoxTrackExpenses.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxTrackExpenses.AutoSize = True
        Me.CheckBoxTrackExpenses.Checked = True
        Me.CheckBoxTrackExpenses.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxTrackExpenses.Location = New System.Drawing.Point(1046, 12)
        Me.CheckBoxTrackExpenses.Name = "CheckBoxTrackExpenses"
        Me.CheckBoxTrackExpenses.Size = New System.Drawing.Size(103, 17)
        Me.CheckBoxTrackExpenses.TabIndex = 28
        Me.CheckBoxTrackExpenses.Text = "Track Expenses"
        Me.CheckBoxTrackExpenses.UseVisualStyleBackColor = True
        '
        'DataGridViewTrackExpenses
        '
        Me.DataGridViewTrackExpenses.AllowUserToAddRows = False
        Me.DataGridViewTrackExpenses.AllowUserToDeleteRows = False
        Me.DataGridViewTrackExpenses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewTrackExpenses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewTrackExpenses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExpenseFor, Me.ExpenseDate, Me.ExpenseAmount, Me.ExpenseEntryBy})
        Me.DataGridViewTrackExpenses.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewTrackExpenses.Location = New System.Drawing.Point(792, 29)
        Me.DataGridViewTrackExpenses.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridViewTrackExpenses.Name = "DataGridViewTrackExpenses"
        Me.DataGridViewTrackExpenses.ReadOnly = True
        Me.DataGridViewTrackExpenses.RowHeadersVisible = False
        Me.DataGridViewTrackExpenses.Size = New System.Drawing.Size(357, 75)
        Me.DataGridViewTrackExpenses.TabIndex = 29
        '
        'ExpenseFor
        '
        Me.ExpenseFor.HeaderText = "Expense For"
        Me.ExpenseFor.Name = "ExpenseFor"
        Me.ExpenseFor.ReadOnly = True
        Me.ExpenseFor.Width = 105
        '
        'ExpenseDate
        '
        Me.ExpenseDate.HeaderText = "ExpenseDate"
        Me.ExpenseDate.Name = "ExpenseDate"
        Me.ExpenseDate.ReadOnly = True
        Me.ExpenseDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpenseDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ExpenseAmount
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ExpenseAmount.DefaultCellStyle = DataGridViewCellStyle15
        Me.ExpenseAmount.HeaderText = "Expense Amount"
        Me.ExpenseAmount.Name = "ExpenseAmount"
        Me.ExpenseAmount.ReadOnly = True
        Me.ExpenseAmount.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpenseAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ExpenseEntryBy
        '
        Me.ExpenseEntryBy.HeaderText = "Entry By"
        Me.ExpenseEntryBy.Name = "ExpenseEntryBy"
        Me.ExpenseEntryBy.ReadOnly = True
        Me.ExpenseEntryBy.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpenseEntryBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(798, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Total Expense:"
        '
        'LabelTotalExpense
        '
        Me.LabelTotalExpense.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalExpense.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalExpense.Location = New System.Drawing.Point(930, 108)
        Me.LabelTotalExpense.Name = "LabelTotalExpense"
        Me.LabelTotalExpense.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelTotalExpense.Size = New System.Drawing.Size(172, 16)
        Me.LabelTotalExpense.TabIndex = 30
        Me.LabelTotalExpense.Text = "TotalAmount"
        '
        'CheckBoxTrackAccommodationPayment
        '
        Me.CheckBoxTrackAccommodationPayment.AutoSize = True
        Me.CheckBoxTrackAccommodationPayment.Location = New System.Drawing.Point(614, 12)
        Me.CheckBoxTrackAccommodationPayment.Name = "CheckBoxTrackAccommodationPayment"
        Me.CheckBoxTrackAccommodationPayment.Size = New System.Drawing.Size(177, 17)
        Me.CheckBoxTrackAccommodationPayment.TabIndex = 35
        Me.CheckBoxTrackAccommodationPayment.Text = "Track Accommodation Payment"
        Me.CheckBoxTrackAccommodationPayment.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(394, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Total Payment:"
        '
        'LabelTotalAccommodationAmount
        '
        Me.LabelTotalAccommodationAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalAccommodationAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalAccommodationAmount.Location = New System.Drawing.Point(526, 108)
        Me.LabelTotalAccommodationAmount.Name = "LabelTotalAccommodationAmount"
        Me.LabelTotalAccommodationAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelTotalAccommodationAmount.Size = New System.Drawing.Size(172, 16)
        Me.LabelTotalAccommodationAmount.TabIndex = 33
        Me.LabelTotalAccommodationAmount.Text = "TotalAmount"
        '
        'DataGridViewTrackAccommodation
        '
        Me.DataGridViewTrackAccommodation.AllowUserToAddRows = False
        Me.DataGridViewTrackAccommodation.AllowUserToDeleteRows = False
        Me.DataGridViewTrackAccommodation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewTrackAccommodation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewTrackAccommodation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AccommodationTrack, Me.ReceivedOn, Me.Amount, Me.ReceivedBy})
        Me.DataGridViewTrackAccommodation.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewTrackAccommodation.Location = New System.Drawing.Point(397, 29)
        Me.DataGridViewTrackAccommodation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridViewTrackAccommodation.Name = "DataGridViewTrackAccommodation"
        Me.DataGridViewTrackAccommodation.ReadOnly = True
        Me.DataGridViewTrackAccommodation.RowHeadersVisible = False
        Me.DataGridViewTrackAccommodation.Size = New System.Drawing.Size(388, 75)
        Me.DataGridViewTrackAccommodation.TabIndex = 32
        '
        'AccommodationTrack
        '
        Me.AccommodationTrack.HeaderText = "Track Number"
        Me.AccommodationTrack.Name = "AccommodationTrack"
        Me.AccommodationTrack.ReadOnly = True
        '
        'ReceivedOn
        '
        Me.ReceivedOn.HeaderText = "Received On"
        Me.ReceivedOn.Name = "ReceivedOn"
        Me.ReceivedOn.ReadOnly = True
        Me.ReceivedOn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReceivedOn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Amount
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Amount.DefaultCellStyle = DataGridViewCellStyle16
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        Me.Amount.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Amount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ReceivedBy
        '
        Me.ReceivedBy.HeaderText = "Received By"
        Me.ReceivedBy.Name = "ReceivedBy"
        Me.ReceivedBy.ReadOnly = True
        Me.ReceivedBy.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReceivedBy.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Track Number"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn2.HeaderText = "Payment Amount"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn3.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Report Name"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "TrackNumber"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn6.HeaderText = "Patient Name"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn7.HeaderText = "Expense For"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 105
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ExpenseDate"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 105
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn9.HeaderText = "Expense Amount"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn10.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Track Number"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Received On"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn14.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Received By"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "PaymentOn"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 318)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Total Report:"
        '
        'LabelTotalNumberofReport
        '
        Me.LabelTotalNumberofReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalNumberofReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalNumberofReport.Location = New System.Drawing.Point(68, 318)
        Me.LabelTotalNumberofReport.Name = "LabelTotalNumberofReport"
        Me.LabelTotalNumberofReport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelTotalNumberofReport.Size = New System.Drawing.Size(41, 16)
        Me.LabelTotalNumberofReport.TabIndex = 37
        Me.LabelTotalNumberofReport.Text = "TotalReport"
        '
        'LabelUndeliveredReport
        '
        Me.LabelUndeliveredReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelUndeliveredReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUndeliveredReport.Location = New System.Drawing.Point(205, 318)
        Me.LabelUndeliveredReport.Name = "LabelUndeliveredReport"
        Me.LabelUndeliveredReport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelUndeliveredReport.Size = New System.Drawing.Size(41, 16)
        Me.LabelUndeliveredReport.TabIndex = 39
        Me.LabelUndeliveredReport.Text = "TotalReport"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(137, 318)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Undelivered:"
        '
        'LabelDeliveredReport
        '
        Me.LabelDeliveredReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelDeliveredReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDeliveredReport.Location = New System.Drawing.Point(348, 318)
        Me.LabelDeliveredReport.Name = "LabelDeliveredReport"
        Me.LabelDeliveredReport.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LabelDeliveredReport.Size = New System.Drawing.Size(41, 16)
        Me.LabelDeliveredReport.TabIndex = 41
        Me.LabelDeliveredReport.Text = "TotalReport"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(279, 318)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "Delivered:"
        '
        'PMS_TrackProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1155, 395)
        Me.Controls.Add(Me.LabelDeliveredReport)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LabelUndeliveredReport)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelTotalNumberofReport)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CheckBoxTrackAccommodationPayment)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelTotalAccommodationAmount)
        Me.Controls.Add(Me.DataGridViewTrackAccommodation)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelTotalExpense)
        Me.Controls.Add(Me.DataGridViewTrackExpenses)
        Me.Controls.Add(Me.CheckBoxTrackExpenses)
        Me.Controls.Add(Me.CheckBoxTrackReportGenerate)
        Me.Controls.Add(Me.CheckBoxTrackRegistrationPayment)
        Me.Controls.Add(Me.DataGridViewTrackReportGenerate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonRefresh)
        Me.Controls.Add(Me.LabelTotalAmount)
        Me.Controls.Add(Me.DataGridViewPaymentProgress)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PMS_TrackProgress"
        Me.Text = "Track Progress"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridViewPaymentProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewTrackReportGenerate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewTrackExpenses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewTrackAccommodation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewPaymentProgress As System.Windows.Forms.DataGridView
    Friend WithEvents LabelTotalAmount As System.Windows.Forms.Label
    Friend WithEvents ButtonRefresh As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DataGridViewTrackReportGenerate As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxTrackRegistrationPayment As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTrackReportGenerate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTrackExpenses As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTrackExpenses As System.Windows.Forms.DataGridView
    Friend WithEvents ExpenseFor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpenseDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpenseAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpenseEntryBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelTotalExpense As System.Windows.Forms.Label
    Friend WithEvents ReportName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportTrackNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PatientName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportDeliveryStatus As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CalendarColumn1 As AlnoLia.CalendarColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxTrackAccommodationPayment As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelTotalAccommodationAmount As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTrackAccommodation As System.Windows.Forms.DataGridView
    Friend WithEvents AccommodationTrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceivedOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceivedBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrackNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentOn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelTotalNumberofReport As System.Windows.Forms.Label
    Friend WithEvents LabelUndeliveredReport As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelDeliveredReport As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
