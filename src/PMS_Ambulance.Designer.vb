Partial Class PMS_Ambulance
    Inherits System.Windows.Forms.Form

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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CheckBoxSaturday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFriday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThursday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWednesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTuesday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMonday = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSunday = New System.Windows.Forms.CheckBox()
        Me.ComboBoxMarketing = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ButtonAddHolyday = New System.Windows.Forms.Button()
        Me.TextBoxOffDayReason = New System.Windows.Forms.TextBox()
        Me.DateTimePickerOffDayDate = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxAmbulanceActive = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxReferenceFee = New System.Windows.Forms.TextBox()
        Me.ButtonAddMaintainBy = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.OffDayDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OffDayReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.AmbulanceMaintainFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceMaintainBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceMaintainNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBoxAmbulanceMaintainBy = New System.Windows.Forms.ComboBox()
        Me.TextBoxAmbulanceMaintainNote = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxAmbulanceDisplayName = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.AmbulanceCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceDisplayName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceOf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceAddress1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceAddress2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceZipcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceCountry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceZone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulancePhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceFax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceMobile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceAvailableDays = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceReferenceFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbulanceActive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MarketingBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShowInMobileApp = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxAddress2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxAmbulanceDepartment = New System.Windows.Forms.ComboBox()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxAmbulanceOf = New System.Windows.Forms.TextBox()
        Me.TextBoxAddress1 = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtWeb = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Web = New System.Windows.Forms.Label()
        Me.ComboBoxAmbulanceType = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxAmbulanceName = New System.Windows.Forms.TextBox()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxAmbulanceFee = New System.Windows.Forms.TextBox()
        Me.TextBoxAmbulanceNumber = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxAmbulanceZone = New System.Windows.Forms.TextBox()
        Me.DateTimePickerAmbulanceMaintainFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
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
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.CheckBoxShowInMobileApp = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBoxSaturday
        '
        Me.CheckBoxSaturday.AutoSize = True
        Me.CheckBoxSaturday.Location = New System.Drawing.Point(448, 21)
        Me.CheckBoxSaturday.Name = "CheckBoxSaturday"
        Me.CheckBoxSaturday.Size = New System.Drawing.Size(42, 17)
        Me.CheckBoxSaturday.TabIndex = 259
        Me.CheckBoxSaturday.Text = "Sat"
        Me.CheckBoxSaturday.UseVisualStyleBackColor = True
        '
        'CheckBoxFriday
        '
        Me.CheckBoxFriday.AutoSize = True
        Me.CheckBoxFriday.Location = New System.Drawing.Point(382, 21)
        Me.CheckBoxFriday.Name = "CheckBoxFriday"
        Me.CheckBoxFriday.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxFriday.TabIndex = 258
        Me.CheckBoxFriday.Text = "Fri"
        Me.CheckBoxFriday.UseVisualStyleBackColor = True
        '
        'CheckBoxThursday
        '
        Me.CheckBoxThursday.AutoSize = True
        Me.CheckBoxThursday.Location = New System.Drawing.Point(308, 21)
        Me.CheckBoxThursday.Name = "CheckBoxThursday"
        Me.CheckBoxThursday.Size = New System.Drawing.Size(45, 17)
        Me.CheckBoxThursday.TabIndex = 257
        Me.CheckBoxThursday.Text = "Thu"
        Me.CheckBoxThursday.UseVisualStyleBackColor = True
        '
        'CheckBoxWednesday
        '
        Me.CheckBoxWednesday.AutoSize = True
        Me.CheckBoxWednesday.Location = New System.Drawing.Point(230, 21)
        Me.CheckBoxWednesday.Name = "CheckBoxWednesday"
        Me.CheckBoxWednesday.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxWednesday.TabIndex = 256
        Me.CheckBoxWednesday.Text = "Wed"
        Me.CheckBoxWednesday.UseVisualStyleBackColor = True
        '
        'CheckBoxTuesday
        '
        Me.CheckBoxTuesday.AutoSize = True
        Me.CheckBoxTuesday.Location = New System.Drawing.Point(157, 21)
        Me.CheckBoxTuesday.Name = "CheckBoxTuesday"
        Me.CheckBoxTuesday.Size = New System.Drawing.Size(45, 17)
        Me.CheckBoxTuesday.TabIndex = 255
        Me.CheckBoxTuesday.Text = "Tue"
        Me.CheckBoxTuesday.UseVisualStyleBackColor = True
        '
        'CheckBoxMonday
        '
        Me.CheckBoxMonday.AutoSize = True
        Me.CheckBoxMonday.Location = New System.Drawing.Point(82, 21)
        Me.CheckBoxMonday.Name = "CheckBoxMonday"
        Me.CheckBoxMonday.Size = New System.Drawing.Size(47, 17)
        Me.CheckBoxMonday.TabIndex = 254
        Me.CheckBoxMonday.Text = "Mon"
        Me.CheckBoxMonday.UseVisualStyleBackColor = True
        '
        'CheckBoxSunday
        '
        Me.CheckBoxSunday.AutoSize = True
        Me.CheckBoxSunday.Location = New System.Drawing.Point(10, 21)
        Me.CheckBoxSunday.Name = "CheckBoxSunday"
        Me.CheckBoxSunday.Size = New System.Drawing.Size(45, 17)
        Me.CheckBoxSunday.TabIndex = 253
        Me.CheckBoxSunday.Text = "Sun"
        Me.CheckBoxSunday.UseVisualStyleBackColor = True
        '
        'ComboBoxMarketing
        '
        Me.ComboBoxMarketing.AccessibleDescription = ""
        Me.ComboBoxMarketing.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMarketing.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMarketing.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxMarketing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMarketing.FormattingEnabled = True
        Me.ComboBoxMarketing.Location = New System.Drawing.Point(217, 170)
        Me.ComboBoxMarketing.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxMarketing.Name = "ComboBoxMarketing"
        Me.ComboBoxMarketing.Size = New System.Drawing.Size(301, 24)
        Me.ComboBoxMarketing.Sorted = True
        Me.ComboBoxMarketing.TabIndex = 411
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(185, 174)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 13)
        Me.Label28.TabIndex = 412
        Me.Label28.Text = "Mkt"
        '
        'ButtonAddHolyday
        '
        Me.ButtonAddHolyday.Location = New System.Drawing.Point(420, 247)
        Me.ButtonAddHolyday.Name = "ButtonAddHolyday"
        Me.ButtonAddHolyday.Size = New System.Drawing.Size(111, 24)
        Me.ButtonAddHolyday.TabIndex = 398
        Me.ButtonAddHolyday.Text = "&Add/Edit off day"
        '
        'TextBoxOffDayReason
        '
        Me.TextBoxOffDayReason.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOffDayReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOffDayReason.Location = New System.Drawing.Point(98, 248)
        Me.TextBoxOffDayReason.MaxLength = 50
        Me.TextBoxOffDayReason.Name = "TextBoxOffDayReason"
        Me.TextBoxOffDayReason.Size = New System.Drawing.Size(321, 23)
        Me.TextBoxOffDayReason.TabIndex = 397
        '
        'DateTimePickerOffDayDate
        '
        Me.DateTimePickerOffDayDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerOffDayDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerOffDayDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerOffDayDate.Location = New System.Drawing.Point(9, 248)
        Me.DateTimePickerOffDayDate.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePickerOffDayDate.Name = "DateTimePickerOffDayDate"
        Me.DateTimePickerOffDayDate.Size = New System.Drawing.Size(86, 22)
        Me.DateTimePickerOffDayDate.TabIndex = 396
        '
        'CheckBoxAmbulanceActive
        '
        Me.CheckBoxAmbulanceActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAmbulanceActive.AutoSize = True
        Me.CheckBoxAmbulanceActive.Checked = True
        Me.CheckBoxAmbulanceActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAmbulanceActive.Location = New System.Drawing.Point(468, 596)
        Me.CheckBoxAmbulanceActive.Name = "CheckBoxAmbulanceActive"
        Me.CheckBoxAmbulanceActive.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxAmbulanceActive.TabIndex = 394
        Me.CheckBoxAmbulanceActive.Text = "Active"
        Me.CheckBoxAmbulanceActive.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 569)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 13)
        Me.Label23.TabIndex = 393
        Me.Label23.Text = "Reference Fee"
        '
        'TextBoxReferenceFee
        '
        Me.TextBoxReferenceFee.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReferenceFee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReferenceFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReferenceFee.Location = New System.Drawing.Point(106, 566)
        Me.TextBoxReferenceFee.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxReferenceFee.MaxLength = 100
        Me.TextBoxReferenceFee.Name = "TextBoxReferenceFee"
        Me.TextBoxReferenceFee.Size = New System.Drawing.Size(126, 22)
        Me.TextBoxReferenceFee.TabIndex = 392
        Me.TextBoxReferenceFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonAddMaintainBy
        '
        Me.ButtonAddMaintainBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddMaintainBy.Location = New System.Drawing.Point(883, 440)
        Me.ButtonAddMaintainBy.Name = "ButtonAddMaintainBy"
        Me.ButtonAddMaintainBy.Size = New System.Drawing.Size(82, 27)
        Me.ButtonAddMaintainBy.TabIndex = 406
        Me.ButtonAddMaintainBy.Text = "Add Maintain"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OffDayDate, Me.OffDayReason})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(8, 273)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(523, 107)
        Me.DataGridView2.TabIndex = 399
        '
        'OffDayDate
        '
        DataGridViewCellStyle1.Format = "D"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.OffDayDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.OffDayDate.HeaderText = "Date"
        Me.OffDayDate.Name = "OffDayDate"
        Me.OffDayDate.ReadOnly = True
        Me.OffDayDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OffDayDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'OffDayReason
        '
        Me.OffDayReason.HeaderText = "Reason for off"
        Me.OffDayReason.Name = "OffDayReason"
        Me.OffDayReason.ReadOnly = True
        Me.OffDayReason.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OffDayReason.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.OffDayReason.Width = 270
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxSaturday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxFriday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxThursday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxWednesday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxTuesday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxMonday)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSunday)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 198)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(523, 46)
        Me.GroupBox1.TabIndex = 391
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Available Days"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(2, 616)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(537, 2)
        Me.Label14.TabIndex = 390
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AmbulanceMaintainFrom, Me.AmbulanceMaintainBy, Me.AmbulanceMaintainNote})
        Me.DataGridView3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView3.Location = New System.Drawing.Point(547, 470)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Size = New System.Drawing.Size(418, 146)
        Me.DataGridView3.TabIndex = 407
        '
        'AmbulanceMaintainFrom
        '
        Me.AmbulanceMaintainFrom.HeaderText = "Maintain From"
        Me.AmbulanceMaintainFrom.Name = "AmbulanceMaintainFrom"
        Me.AmbulanceMaintainFrom.ReadOnly = True
        Me.AmbulanceMaintainFrom.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AmbulanceMaintainFrom.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AmbulanceMaintainFrom.Width = 80
        '
        'AmbulanceMaintainBy
        '
        Me.AmbulanceMaintainBy.HeaderText = "Maintain By"
        Me.AmbulanceMaintainBy.Name = "AmbulanceMaintainBy"
        Me.AmbulanceMaintainBy.ReadOnly = True
        '
        'AmbulanceMaintainNote
        '
        DataGridViewCellStyle2.Format = "D"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.AmbulanceMaintainNote.DefaultCellStyle = DataGridViewCellStyle2
        Me.AmbulanceMaintainNote.HeaderText = "Note"
        Me.AmbulanceMaintainNote.Name = "AmbulanceMaintainNote"
        Me.AmbulanceMaintainNote.ReadOnly = True
        Me.AmbulanceMaintainNote.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AmbulanceMaintainNote.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AmbulanceMaintainNote.Width = 300
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(548, 421)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.TabIndex = 410
        Me.Label27.Text = "Note"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(548, 393)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 13)
        Me.Label26.TabIndex = 409
        Me.Label26.Text = "Maintain By"
        '
        'ComboBoxAmbulanceMaintainBy
        '
        Me.ComboBoxAmbulanceMaintainBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxAmbulanceMaintainBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxAmbulanceMaintainBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxAmbulanceMaintainBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAmbulanceMaintainBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAmbulanceMaintainBy.FormattingEnabled = True
        Me.ComboBoxAmbulanceMaintainBy.Location = New System.Drawing.Point(629, 388)
        Me.ComboBoxAmbulanceMaintainBy.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxAmbulanceMaintainBy.Name = "ComboBoxAmbulanceMaintainBy"
        Me.ComboBoxAmbulanceMaintainBy.Size = New System.Drawing.Size(336, 24)
        Me.ComboBoxAmbulanceMaintainBy.Sorted = True
        Me.ComboBoxAmbulanceMaintainBy.TabIndex = 408
        '
        'TextBoxAmbulanceMaintainNote
        '
        Me.TextBoxAmbulanceMaintainNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAmbulanceMaintainNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAmbulanceMaintainNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAmbulanceMaintainNote.Location = New System.Drawing.Point(629, 415)
        Me.TextBoxAmbulanceMaintainNote.MaxLength = 50
        Me.TextBoxAmbulanceMaintainNote.Name = "TextBoxAmbulanceMaintainNote"
        Me.TextBoxAmbulanceMaintainNote.Size = New System.Drawing.Size(336, 23)
        Me.TextBoxAmbulanceMaintainNote.TabIndex = 405
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(237, 571)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 13)
        Me.Label25.TabIndex = 404
        Me.Label25.Text = "Ambulance Zone"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 63)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 13)
        Me.Label24.TabIndex = 402
        Me.Label24.Text = "Display Name"
        '
        'TextBoxAmbulanceDisplayName
        '
        Me.TextBoxAmbulanceDisplayName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAmbulanceDisplayName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAmbulanceDisplayName.Location = New System.Drawing.Point(106, 60)
        Me.TextBoxAmbulanceDisplayName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAmbulanceDisplayName.MaxLength = 500
        Me.TextBoxAmbulanceDisplayName.Name = "TextBoxAmbulanceDisplayName"
        Me.TextBoxAmbulanceDisplayName.Size = New System.Drawing.Size(412, 22)
        Me.TextBoxAmbulanceDisplayName.TabIndex = 401
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AmbulanceCode, Me.AmbulanceName, Me.AmbulanceDisplayName, Me.AmbulanceType, Me.AmbulanceNumber, Me.AmbulanceOf, Me.AmbulanceDepartment, Me.AmbulanceFee, Me.AmbulanceAddress1, Me.AmbulanceAddress2, Me.AmbulanceCity, Me.AmbulanceZipcode, Me.AmbulanceCountry, Me.AmbulanceZone, Me.AmbulancePhone, Me.AmbulanceFax, Me.AmbulanceMobile, Me.AmbulanceEmail, Me.AmbulanceWeb, Me.AmbulanceAvailableDays, Me.AmbulanceReferenceFee, Me.AmbulanceActive, Me.MarketingBy, Me.ShowInMobileApp})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(544, 67)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(421, 313)
        Me.DataGridView1.TabIndex = 364
        '
        'AmbulanceCode
        '
        Me.AmbulanceCode.HeaderText = "Code"
        Me.AmbulanceCode.Name = "AmbulanceCode"
        Me.AmbulanceCode.ReadOnly = True
        '
        'AmbulanceName
        '
        Me.AmbulanceName.HeaderText = "Name"
        Me.AmbulanceName.Name = "AmbulanceName"
        Me.AmbulanceName.ReadOnly = True
        Me.AmbulanceName.Width = 500
        '
        'AmbulanceDisplayName
        '
        Me.AmbulanceDisplayName.HeaderText = "Display Name"
        Me.AmbulanceDisplayName.Name = "AmbulanceDisplayName"
        Me.AmbulanceDisplayName.ReadOnly = True
        '
        'AmbulanceType
        '
        Me.AmbulanceType.HeaderText = "Type"
        Me.AmbulanceType.Name = "AmbulanceType"
        Me.AmbulanceType.ReadOnly = True
        '
        'AmbulanceNumber
        '
        Me.AmbulanceNumber.HeaderText = "Number"
        Me.AmbulanceNumber.Name = "AmbulanceNumber"
        Me.AmbulanceNumber.ReadOnly = True
        '
        'AmbulanceOf
        '
        Me.AmbulanceOf.HeaderText = "Ambulance Of"
        Me.AmbulanceOf.Name = "AmbulanceOf"
        Me.AmbulanceOf.ReadOnly = True
        '
        'AmbulanceDepartment
        '
        Me.AmbulanceDepartment.HeaderText = "Department"
        Me.AmbulanceDepartment.Name = "AmbulanceDepartment"
        Me.AmbulanceDepartment.ReadOnly = True
        '
        'AmbulanceFee
        '
        Me.AmbulanceFee.HeaderText = "Fee"
        Me.AmbulanceFee.Name = "AmbulanceFee"
        Me.AmbulanceFee.ReadOnly = True
        Me.AmbulanceFee.Visible = False
        '
        'AmbulanceAddress1
        '
        Me.AmbulanceAddress1.HeaderText = "Address"
        Me.AmbulanceAddress1.Name = "AmbulanceAddress1"
        Me.AmbulanceAddress1.ReadOnly = True
        Me.AmbulanceAddress1.Visible = False
        '
        'AmbulanceAddress2
        '
        Me.AmbulanceAddress2.HeaderText = "Address 2"
        Me.AmbulanceAddress2.Name = "AmbulanceAddress2"
        Me.AmbulanceAddress2.ReadOnly = True
        Me.AmbulanceAddress2.Visible = False
        '
        'AmbulanceCity
        '
        Me.AmbulanceCity.HeaderText = "City"
        Me.AmbulanceCity.Name = "AmbulanceCity"
        Me.AmbulanceCity.ReadOnly = True
        Me.AmbulanceCity.Visible = False
        '
        'AmbulanceZipcode
        '
        Me.AmbulanceZipcode.HeaderText = "Zip"
        Me.AmbulanceZipcode.Name = "AmbulanceZipcode"
        Me.AmbulanceZipcode.ReadOnly = True
        Me.AmbulanceZipcode.Visible = False
        '
        'AmbulanceCountry
        '
        Me.AmbulanceCountry.HeaderText = "Country"
        Me.AmbulanceCountry.Name = "AmbulanceCountry"
        Me.AmbulanceCountry.ReadOnly = True
        Me.AmbulanceCountry.Visible = False
        '
        'AmbulanceZone
        '
        Me.AmbulanceZone.HeaderText = "Zone"
        Me.AmbulanceZone.Name = "AmbulanceZone"
        Me.AmbulanceZone.ReadOnly = True
        '
        'AmbulancePhone
        '
        Me.AmbulancePhone.HeaderText = "Phone"
        Me.AmbulancePhone.Name = "AmbulancePhone"
        Me.AmbulancePhone.ReadOnly = True
        Me.AmbulancePhone.Visible = False
        '
        'AmbulanceFax
        '
        Me.AmbulanceFax.HeaderText = "Fax"
        Me.AmbulanceFax.Name = "AmbulanceFax"
        Me.AmbulanceFax.ReadOnly = True
        Me.AmbulanceFax.Visible = False
        '
        'AmbulanceMobile
        '
        Me.AmbulanceMobile.HeaderText = "Mobile"
        Me.AmbulanceMobile.Name = "AmbulanceMobile"
        Me.AmbulanceMobile.ReadOnly = True
        Me.AmbulanceMobile.Visible = False
        '
        'AmbulanceEmail
        '
        Me.AmbulanceEmail.HeaderText = "Email"
        Me.AmbulanceEmail.Name = "AmbulanceEmail"
        Me.AmbulanceEmail.ReadOnly = True
        Me.AmbulanceEmail.Visible = False
        '
        'AmbulanceWeb
        '
        Me.AmbulanceWeb.HeaderText = "Web"
        Me.AmbulanceWeb.Name = "AmbulanceWeb"
        Me.AmbulanceWeb.ReadOnly = True
        Me.AmbulanceWeb.Visible = False
        '
        'AmbulanceAvailableDays
        '
        Me.AmbulanceAvailableDays.HeaderText = "Available Days"
        Me.AmbulanceAvailableDays.Name = "AmbulanceAvailableDays"
        Me.AmbulanceAvailableDays.ReadOnly = True
        Me.AmbulanceAvailableDays.Visible = False
        '
        'AmbulanceReferenceFee
        '
        Me.AmbulanceReferenceFee.HeaderText = "Reference Fee"
        Me.AmbulanceReferenceFee.Name = "AmbulanceReferenceFee"
        Me.AmbulanceReferenceFee.ReadOnly = True
        Me.AmbulanceReferenceFee.Visible = False
        '
        'AmbulanceActive
        '
        Me.AmbulanceActive.HeaderText = "Active"
        Me.AmbulanceActive.Name = "AmbulanceActive"
        Me.AmbulanceActive.ReadOnly = True
        Me.AmbulanceActive.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AmbulanceActive.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'MarketingBy
        '
        Me.MarketingBy.HeaderText = "Marketing"
        Me.MarketingBy.Name = "MarketingBy"
        Me.MarketingBy.ReadOnly = True
        '
        'ShowInMobileApp
        '
        Me.ShowInMobileApp.HeaderText = "ShowInMobileApp"
        Me.ShowInMobileApp.Name = "ShowInMobileApp"
        Me.ShowInMobileApp.ReadOnly = True
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 415)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 13)
        Me.Label13.TabIndex = 378
        Me.Label13.Text = "Address Line 2"
        '
        'TextBoxAddress2
        '
        Me.TextBoxAddress2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddress2.Location = New System.Drawing.Point(106, 412)
        Me.TextBoxAddress2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAddress2.MaxLength = 100
        Me.TextBoxAddress2.Name = "TextBoxAddress2"
        Me.TextBoxAddress2.Size = New System.Drawing.Size(424, 22)
        Me.TextBoxAddress2.TabIndex = 356
        '
        'ComboBoxAmbulanceDepartment
        '
        Me.ComboBoxAmbulanceDepartment.AccessibleDescription = ""
        Me.ComboBoxAmbulanceDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxAmbulanceDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxAmbulanceDepartment.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxAmbulanceDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAmbulanceDepartment.FormattingEnabled = True
        Me.ComboBoxAmbulanceDepartment.Location = New System.Drawing.Point(107, 139)
        Me.ComboBoxAmbulanceDepartment.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxAmbulanceDepartment.Name = "ComboBoxAmbulanceDepartment"
        Me.ComboBoxAmbulanceDepartment.Size = New System.Drawing.Size(293, 24)
        Me.ComboBoxAmbulanceDepartment.Sorted = True
        Me.ComboBoxAmbulanceDepartment.TabIndex = 352
        '
        'cboCountry
        '
        Me.cboCountry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCountry.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Location = New System.Drawing.Point(107, 464)
        Me.cboCountry.Margin = New System.Windows.Forms.Padding(4)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(256, 24)
        Me.cboCountry.Sorted = True
        Me.cboCountry.TabIndex = 359
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(480, 625)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 35)
        Me.btnSave.TabIndex = 367
        Me.btnSave.Text = "&Save"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(370, 440)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 377
        Me.Label12.Text = "Zip Code"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(370, 497)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 376
        Me.Label11.Text = "Fax"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 545)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 374
        Me.Label10.Text = "Email"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 143)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 373
        Me.Label9.Text = "Department"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 116)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 372
        Me.Label8.Text = "Ambulance Of"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 390)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 13)
        Me.Label7.TabIndex = 371
        Me.Label7.Text = "Address Line 1"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 441)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 370
        Me.Label6.Text = "City"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 468)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 369
        Me.Label5.Text = "Country"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 496)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 368
        Me.Label4.Text = "Telephone"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 521)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 366
        Me.Label3.Text = "Mobile"
        '
        'TextBoxAmbulanceOf
        '
        Me.TextBoxAmbulanceOf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAmbulanceOf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAmbulanceOf.Location = New System.Drawing.Point(106, 113)
        Me.TextBoxAmbulanceOf.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAmbulanceOf.MaxLength = 100
        Me.TextBoxAmbulanceOf.Name = "TextBoxAmbulanceOf"
        Me.TextBoxAmbulanceOf.Size = New System.Drawing.Size(412, 22)
        Me.TextBoxAmbulanceOf.TabIndex = 351
        '
        'TextBoxAddress1
        '
        Me.TextBoxAddress1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAddress1.Location = New System.Drawing.Point(106, 387)
        Me.TextBoxAddress1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAddress1.MaxLength = 100
        Me.TextBoxAddress1.Name = "TextBoxAddress1"
        Me.TextBoxAddress1.Size = New System.Drawing.Size(424, 22)
        Me.TextBoxAddress1.TabIndex = 355
        '
        'txtCity
        '
        Me.txtCity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(106, 437)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCity.MaxLength = 50
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(259, 22)
        Me.txtCity.TabIndex = 357
        '
        'txtZipCode
        '
        Me.txtZipCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtZipCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtZipCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZipCode.Location = New System.Drawing.Point(438, 437)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZipCode.MaxLength = 10
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(92, 22)
        Me.txtZipCode.TabIndex = 358
        '
        'txtWeb
        '
        Me.txtWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtWeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Location = New System.Drawing.Point(417, 518)
        Me.txtWeb.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeb.MaxLength = 100
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(113, 22)
        Me.txtWeb.TabIndex = 363
        '
        'txtTelephone
        '
        Me.txtTelephone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTelephone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelephone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelephone.Location = New System.Drawing.Point(106, 493)
        Me.txtTelephone.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelephone.MaxLength = 100
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(259, 22)
        Me.txtTelephone.TabIndex = 360
        '
        'txtFax
        '
        Me.txtFax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(106, 518)
        Me.txtFax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFax.MaxLength = 50
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(259, 22)
        Me.txtFax.TabIndex = 362
        '
        'txtMobile
        '
        Me.txtMobile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.Location = New System.Drawing.Point(417, 494)
        Me.txtMobile.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMobile.MaxLength = 100
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(113, 22)
        Me.txtMobile.TabIndex = 361
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(106, 542)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(424, 22)
        Me.txtEmail.TabIndex = 365
        '
        'Web
        '
        Me.Web.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Web.AutoSize = True
        Me.Web.Location = New System.Drawing.Point(370, 521)
        Me.Web.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Web.Name = "Web"
        Me.Web.Size = New System.Drawing.Size(30, 13)
        Me.Web.TabIndex = 375
        Me.Web.Text = "Web"
        '
        'ComboBoxAmbulanceType
        '
        Me.ComboBoxAmbulanceType.AccessibleDescription = ""
        Me.ComboBoxAmbulanceType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxAmbulanceType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxAmbulanceType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxAmbulanceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAmbulanceType.FormattingEnabled = True
        Me.ComboBoxAmbulanceType.Location = New System.Drawing.Point(107, 86)
        Me.ComboBoxAmbulanceType.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxAmbulanceType.Name = "ComboBoxAmbulanceType"
        Me.ComboBoxAmbulanceType.Size = New System.Drawing.Size(151, 24)
        Me.ComboBoxAmbulanceType.Sorted = True
        Me.ComboBoxAmbulanceType.TabIndex = 353
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 90)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 385
        Me.Label18.Text = "Type"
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
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(201, 24)
        Me.TextBoxSearchValue.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(544, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(205, 24)
        Me.Label17.TabIndex = 384
        Me.Label17.Text = "Ambulance List"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(755, 17)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(210, 43)
        Me.GroupBoxSearch.TabIndex = 383
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.Location = New System.Drawing.Point(538, 2)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 617)
        Me.Label16.TabIndex = 382
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 37)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 381
        Me.Label1.Text = "Ambulance Name"
        '
        'TextBoxAmbulanceName
        '
        Me.TextBoxAmbulanceName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAmbulanceName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAmbulanceName.Location = New System.Drawing.Point(106, 34)
        Me.TextBoxAmbulanceName.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAmbulanceName.MaxLength = 500
        Me.TextBoxAmbulanceName.Name = "TextBoxAmbulanceName"
        Me.TextBoxAmbulanceName.Size = New System.Drawing.Size(412, 22)
        Me.TextBoxAmbulanceName.TabIndex = 350
        '
        'TextBoxCode
        '
        Me.TextBoxCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(106, 9)
        Me.TextBoxCode.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCode.MaxLength = 20
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(126, 22)
        Me.TextBoxCode.TabIndex = 349
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 12)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 13)
        Me.Label15.TabIndex = 380
        Me.Label15.Text = "Ambulance Code"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 172)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 379
        Me.Label2.Text = "Ambulance Fee"
        '
        'TextBoxAmbulanceFee
        '
        Me.TextBoxAmbulanceFee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAmbulanceFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAmbulanceFee.Location = New System.Drawing.Point(106, 169)
        Me.TextBoxAmbulanceFee.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAmbulanceFee.MaxLength = 100
        Me.TextBoxAmbulanceFee.Name = "TextBoxAmbulanceFee"
        Me.TextBoxAmbulanceFee.Size = New System.Drawing.Size(75, 22)
        Me.TextBoxAmbulanceFee.TabIndex = 354
        Me.TextBoxAmbulanceFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxAmbulanceNumber
        '
        Me.TextBoxAmbulanceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAmbulanceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAmbulanceNumber.Location = New System.Drawing.Point(350, 86)
        Me.TextBoxAmbulanceNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAmbulanceNumber.MaxLength = 20
        Me.TextBoxAmbulanceNumber.Name = "TextBoxAmbulanceNumber"
        Me.TextBoxAmbulanceNumber.Size = New System.Drawing.Size(168, 22)
        Me.TextBoxAmbulanceNumber.TabIndex = 413
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(266, 91)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 13)
        Me.Label19.TabIndex = 414
        Me.Label19.Text = "Ambulance No."
        '
        'TextBoxAmbulanceZone
        '
        Me.TextBoxAmbulanceZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAmbulanceZone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAmbulanceZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAmbulanceZone.Location = New System.Drawing.Point(333, 567)
        Me.TextBoxAmbulanceZone.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxAmbulanceZone.MaxLength = 10
        Me.TextBoxAmbulanceZone.Name = "TextBoxAmbulanceZone"
        Me.TextBoxAmbulanceZone.Size = New System.Drawing.Size(197, 22)
        Me.TextBoxAmbulanceZone.TabIndex = 415
        '
        'DateTimePickerAmbulanceMaintainFrom
        '
        Me.DateTimePickerAmbulanceMaintainFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerAmbulanceMaintainFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerAmbulanceMaintainFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerAmbulanceMaintainFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerAmbulanceMaintainFrom.Location = New System.Drawing.Point(629, 442)
        Me.DateTimePickerAmbulanceMaintainFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.DateTimePickerAmbulanceMaintainFrom.Name = "DateTimePickerAmbulanceMaintainFrom"
        Me.DateTimePickerAmbulanceMaintainFrom.Size = New System.Drawing.Size(115, 22)
        Me.DateTimePickerAmbulanceMaintainFrom.TabIndex = 416
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(548, 448)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 13)
        Me.Label20.TabIndex = 417
        Me.Label20.Text = "Maintain From"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 500
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Degree"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Department"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Fee"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Address"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Address 2"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "City"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Zip"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Country"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Telephone"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Fax"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Mobile"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "PARTY_EMAIL"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Web"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Available Days"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Reference Fee"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle3.Format = "ddMMyyyy"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn19.HeaderText = "Reason"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 270
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle4.Format = "D"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn20.HeaderText = "Reason for off"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 270
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Reason for off"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 270
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle5.Format = "D"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn22.HeaderText = "Report Name"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 300
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Fee"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle6.Format = "D"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn24.HeaderText = "Report Name"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 300
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Fee"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle7.Format = "D"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn26.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 300
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle8.Format = "D"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn27.HeaderText = "Reason for off"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 270
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Reason for off"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Width = 270
        '
        'CalendarColumn1
        '
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.CalendarColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.CalendarColumn1.HeaderText = "Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        '
        'CheckBoxShowInMobileApp
        '
        Me.CheckBoxShowInMobileApp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxShowInMobileApp.AutoSize = True
        Me.CheckBoxShowInMobileApp.Checked = True
        Me.CheckBoxShowInMobileApp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxShowInMobileApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxShowInMobileApp.Location = New System.Drawing.Point(302, 592)
        Me.CheckBoxShowInMobileApp.Name = "CheckBoxShowInMobileApp"
        Me.CheckBoxShowInMobileApp.Size = New System.Drawing.Size(150, 21)
        Me.CheckBoxShowInMobileApp.TabIndex = 871
        Me.CheckBoxShowInMobileApp.Text = "Show In Mobile App"
        Me.CheckBoxShowInMobileApp.UseVisualStyleBackColor = True
        '
        'PMS_Ambulance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 663)
        Me.Controls.Add(Me.CheckBoxShowInMobileApp)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.DateTimePickerAmbulanceMaintainFrom)
        Me.Controls.Add(Me.TextBoxAmbulanceZone)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBoxAmbulanceNumber)
        Me.Controls.Add(Me.ComboBoxMarketing)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.ButtonAddHolyday)
        Me.Controls.Add(Me.TextBoxOffDayReason)
        Me.Controls.Add(Me.DateTimePickerOffDayDate)
        Me.Controls.Add(Me.CheckBoxAmbulanceActive)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBoxReferenceFee)
        Me.Controls.Add(Me.ButtonAddMaintainBy)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.ComboBoxAmbulanceMaintainBy)
        Me.Controls.Add(Me.TextBoxAmbulanceMaintainNote)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBoxAmbulanceDisplayName)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBoxAddress2)
        Me.Controls.Add(Me.ComboBoxAmbulanceDepartment)
        Me.Controls.Add(Me.cboCountry)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxAmbulanceOf)
        Me.Controls.Add(Me.TextBoxAddress1)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtZipCode)
        Me.Controls.Add(Me.txtWeb)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtMobile)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Web)
        Me.Controls.Add(Me.ComboBoxAmbulanceType)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxAmbulanceName)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxAmbulanceFee)
        Me.Name = "PMS_Ambulance"
        Me.Text = "PMS_Ambulance"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
