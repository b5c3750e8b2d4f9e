Partial Class FormUsers
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.DataGridViewReportAccess = New System.Windows.Forms.DataGridView()
        Me.ReportForModule = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportAccess = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewModuleAccess = New System.Windows.Forms.DataGridView()
        Me.ModuleName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModuleAccess = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelMaxDiscount = New System.Windows.Forms.Label()
        Me.TextBoxMaxDiscountPercent = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.USER_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_TYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_DISCOUNT_PERCENT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_MODULE_ACCESS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_REPORT_ACCESS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_SIGN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_SYSTEM_ENTRY_STATUS = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.USER_SYSTEM_ENTRY_TILL = New AlnoLia.CalendarColumn()
        Me.USER_SYSTEM_ENTRY_SCHEDULE_NO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_SYSTEM_ENTRY_FROM_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_SYSTEM_ENTRY_TO_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_SYSTEM_ENTRY_FROM_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_SYSTEM_ENTRY_TO_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_SYSTEM_ENTRY_FROM_3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_SYSTEM_ENTRY_TO_3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_NOTE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.USER_COMPUTER_ACCESS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreditSale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cboUserType = New System.Windows.Forms.ComboBox()
        Me.LabelConfirmPassword = New System.Windows.Forms.Label()
        Me.txtConfirmPassword = New System.Windows.Forms.TextBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.LabelType = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.ButtonDeleteSignature = New System.Windows.Forms.Button()
        Me.ButtonAddUpdateSignature = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBoxSignature = New System.Windows.Forms.PictureBox()
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS = New System.Windows.Forms.CheckBox()
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_1 = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_1 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBoxUserShedule = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_3 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_2 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TILL = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxUSER_NOTE = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxUSER_COMPUTER_ACCESS = New System.Windows.Forms.TextBox()
        Me.CheckBoxCreditSale = New System.Windows.Forms.CheckBox()
        Me.LabelMemberName = New System.Windows.Forms.Label()
        Me.ButtonAdmin = New System.Windows.Forms.Button()
        Me.ButtonNormalUser = New System.Windows.Forms.Button()
        Me.ButtonAdvanceUser = New System.Windows.Forms.Button()
        Me.ButtonClearAll = New System.Windows.Forms.Button()
        Me.LabelNumberofAdmin = New System.Windows.Forms.Label()
        Me.LabelNumberofNormalUser = New System.Windows.Forms.Label()
        Me.LabelNumberofAdvanaceUser = New System.Windows.Forms.Label()
        Me.LabelTotalUser = New System.Windows.Forms.Label()
        CType(Me.DataGridViewReportAccess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewModuleAccess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxUserShedule.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonUpdate.Location = New System.Drawing.Point(796, 510)
        Me.ButtonUpdate.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(203, 29)
        Me.ButtonUpdate.TabIndex = 41
        Me.ButtonUpdate.Text = "&Update without changing password"
        Me.ButtonUpdate.UseVisualStyleBackColor = False
        '
        'DataGridViewReportAccess
        '
        Me.DataGridViewReportAccess.AllowUserToAddRows = False
        Me.DataGridViewReportAccess.AllowUserToDeleteRows = False
        Me.DataGridViewReportAccess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewReportAccess.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewReportAccess.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReportForModule, Me.ReportName, Me.ReportAccess})
        Me.DataGridViewReportAccess.Location = New System.Drawing.Point(9, 176)
        Me.DataGridViewReportAccess.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridViewReportAccess.Name = "DataGridViewReportAccess"
        Me.DataGridViewReportAccess.Size = New System.Drawing.Size(635, 317)
        Me.DataGridViewReportAccess.TabIndex = 40
        '
        'ReportForModule
        '
        Me.ReportForModule.HeaderText = "Module"
        Me.ReportForModule.Name = "ReportForModule"
        Me.ReportForModule.ReadOnly = True
        Me.ReportForModule.Width = 150
        '
        'ReportName
        '
        Me.ReportName.HeaderText = "Report"
        Me.ReportName.Name = "ReportName"
        Me.ReportName.ReadOnly = True
        Me.ReportName.Width = 340
        '
        'ReportAccess
        '
        Me.ReportAccess.HeaderText = "Access"
        Me.ReportAccess.Name = "ReportAccess"
        Me.ReportAccess.Width = 60
        '
        'DataGridViewModuleAccess
        '
        Me.DataGridViewModuleAccess.AllowUserToAddRows = False
        Me.DataGridViewModuleAccess.AllowUserToDeleteRows = False
        Me.DataGridViewModuleAccess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewModuleAccess.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewModuleAccess.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ModuleName, Me.ItemName, Me.ModuleAccess})
        Me.DataGridViewModuleAccess.Location = New System.Drawing.Point(9, 120)
        Me.DataGridViewModuleAccess.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridViewModuleAccess.Name = "DataGridViewModuleAccess"
        Me.DataGridViewModuleAccess.Size = New System.Drawing.Size(635, 54)
        Me.DataGridViewModuleAccess.TabIndex = 39
        '
        'ModuleName
        '
        Me.ModuleName.HeaderText = "Module"
        Me.ModuleName.Name = "ModuleName"
        Me.ModuleName.ReadOnly = True
        Me.ModuleName.Width = 150
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "Item"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.ReadOnly = True
        Me.ItemName.Width = 340
        '
        'ModuleAccess
        '
        Me.ModuleAccess.HeaderText = "Access"
        Me.ModuleAccess.Name = "ModuleAccess"
        Me.ModuleAccess.Width = 60
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(648, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(2, 545)
        Me.Label8.TabIndex = 38
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(221, 102)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "%"
        '
        'LabelMaxDiscount
        '
        Me.LabelMaxDiscount.AutoSize = True
        Me.LabelMaxDiscount.BackColor = System.Drawing.Color.Transparent
        Me.LabelMaxDiscount.Location = New System.Drawing.Point(7, 100)
        Me.LabelMaxDiscount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelMaxDiscount.Name = "LabelMaxDiscount"
        Me.LabelMaxDiscount.Size = New System.Drawing.Size(72, 13)
        Me.LabelMaxDiscount.TabIndex = 36
        Me.LabelMaxDiscount.Text = "Max Discount"
        '
        'TextBoxMaxDiscountPercent
        '
        Me.TextBoxMaxDiscountPercent.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxMaxDiscountPercent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMaxDiscountPercent.Location = New System.Drawing.Point(145, 98)
        Me.TextBoxMaxDiscountPercent.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxMaxDiscountPercent.MaxLength = 50
        Me.TextBoxMaxDiscountPercent.Name = "TextBoxMaxDiscountPercent"
        Me.TextBoxMaxDiscountPercent.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxMaxDiscountPercent.TabIndex = 29
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.USER_NAME, Me.USER_TYPE, Me.USER_DISCOUNT_PERCENT, Me.USER_MODULE_ACCESS, Me.USER_REPORT_ACCESS, Me.USER_SIGN, Me.USER_SYSTEM_ENTRY_STATUS, Me.USER_SYSTEM_ENTRY_TILL, Me.USER_SYSTEM_ENTRY_SCHEDULE_NO, Me.USER_SYSTEM_ENTRY_FROM_1, Me.USER_SYSTEM_ENTRY_TO_1, Me.USER_SYSTEM_ENTRY_FROM_2, Me.USER_SYSTEM_ENTRY_TO_2, Me.USER_SYSTEM_ENTRY_FROM_3, Me.USER_SYSTEM_ENTRY_TO_3, Me.USER_NOTE, Me.USER_COMPUTER_ACCESS, Me.CreditSale})
        Me.DataGridView1.Location = New System.Drawing.Point(655, 54)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(422, 242)
        Me.DataGridView1.TabIndex = 35
        '
        'USER_NAME
        '
        Me.USER_NAME.HeaderText = "User Name"
        Me.USER_NAME.Name = "USER_NAME"
        Me.USER_NAME.ReadOnly = True
        Me.USER_NAME.Width = 200
        '
        'USER_TYPE
        '
        Me.USER_TYPE.HeaderText = "User Type"
        Me.USER_TYPE.Name = "USER_TYPE"
        Me.USER_TYPE.ReadOnly = True
        Me.USER_TYPE.Width = 200
        '
        'USER_DISCOUNT_PERCENT
        '
        Me.USER_DISCOUNT_PERCENT.HeaderText = "Discount Percent"
        Me.USER_DISCOUNT_PERCENT.Name = "USER_DISCOUNT_PERCENT"
        Me.USER_DISCOUNT_PERCENT.ReadOnly = True
        '
        'USER_MODULE_ACCESS
        '
        Me.USER_MODULE_ACCESS.HeaderText = "Module Access"
        Me.USER_MODULE_ACCESS.Name = "USER_MODULE_ACCESS"
        Me.USER_MODULE_ACCESS.ReadOnly = True
        Me.USER_MODULE_ACCESS.Visible = False
        '
        'USER_REPORT_ACCESS
        '
        Me.USER_REPORT_ACCESS.HeaderText = "Report Access"
        Me.USER_REPORT_ACCESS.Name = "USER_REPORT_ACCESS"
        Me.USER_REPORT_ACCESS.ReadOnly = True
        Me.USER_REPORT_ACCESS.Visible = False
        '
        'USER_SIGN
        '
        Me.USER_SIGN.HeaderText = "USER_SIGN"
        Me.USER_SIGN.Name = "USER_SIGN"
        Me.USER_SIGN.ReadOnly = True
        Me.USER_SIGN.Visible = False
        '
        'USER_SYSTEM_ENTRY_STATUS
        '
        Me.USER_SYSTEM_ENTRY_STATUS.HeaderText = "Access Status"
        Me.USER_SYSTEM_ENTRY_STATUS.Name = "USER_SYSTEM_ENTRY_STATUS"
        Me.USER_SYSTEM_ENTRY_STATUS.ReadOnly = True
        '
        'USER_SYSTEM_ENTRY_TILL
        '
        Me.USER_SYSTEM_ENTRY_TILL.HeaderText = "Can Access Till"
        Me.USER_SYSTEM_ENTRY_TILL.Name = "USER_SYSTEM_ENTRY_TILL"
        Me.USER_SYSTEM_ENTRY_TILL.ReadOnly = True
        '
        'USER_SYSTEM_ENTRY_SCHEDULE_NO
        '
        Me.USER_SYSTEM_ENTRY_SCHEDULE_NO.HeaderText = "Schedule"
        Me.USER_SYSTEM_ENTRY_SCHEDULE_NO.Name = "USER_SYSTEM_ENTRY_SCHEDULE_NO"
        Me.USER_SYSTEM_ENTRY_SCHEDULE_NO.ReadOnly = True
        Me.USER_SYSTEM_ENTRY_SCHEDULE_NO.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.USER_SYSTEM_ENTRY_SCHEDULE_NO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'USER_SYSTEM_ENTRY_FROM_1
        '
        Me.USER_SYSTEM_ENTRY_FROM_1.HeaderText = "Access From"
        Me.USER_SYSTEM_ENTRY_FROM_1.Name = "USER_SYSTEM_ENTRY_FROM_1"
        Me.USER_SYSTEM_ENTRY_FROM_1.ReadOnly = True
        '
        'USER_SYSTEM_ENTRY_TO_1
        '
        Me.USER_SYSTEM_ENTRY_TO_1.HeaderText = "Access To"
        Me.USER_SYSTEM_ENTRY_TO_1.Name = "USER_SYSTEM_ENTRY_TO_1"
        Me.USER_SYSTEM_ENTRY_TO_1.ReadOnly = True
        '
        'USER_SYSTEM_ENTRY_FROM_2
        '
        Me.USER_SYSTEM_ENTRY_FROM_2.HeaderText = "Access From 2"
        Me.USER_SYSTEM_ENTRY_FROM_2.Name = "USER_SYSTEM_ENTRY_FROM_2"
        Me.USER_SYSTEM_ENTRY_FROM_2.ReadOnly = True
        '
        'USER_SYSTEM_ENTRY_TO_2
        '
        Me.USER_SYSTEM_ENTRY_TO_2.HeaderText = "Access To 2"
        Me.USER_SYSTEM_ENTRY_TO_2.Name = "USER_SYSTEM_ENTRY_TO_2"
        Me.USER_SYSTEM_ENTRY_TO_2.ReadOnly = True
        '
        'USER_SYSTEM_ENTRY_FROM_3
        '
        Me.USER_SYSTEM_ENTRY_FROM_3.HeaderText = "Access From 3"
        Me.USER_SYSTEM_ENTRY_FROM_3.Name = "USER_SYSTEM_ENTRY_FROM_3"
        Me.USER_SYSTEM_ENTRY_FROM_3.ReadOnly = True
        '
        'USER_SYSTEM_ENTRY_TO_3
        '
        Me.USER_SYSTEM_ENTRY_TO_3.HeaderText = "Access To 3"
        Me.USER_SYSTEM_ENTRY_TO_3.Name = "USER_SYSTEM_ENTRY_TO_3"
        Me.USER_SYSTEM_ENTRY_TO_3.ReadOnly = True
        '
        'USER_NOTE
        '
        Me.USER_NOTE.HeaderText = "Note"
        Me.USER_NOTE.Name = "USER_NOTE"
        Me.USER_NOTE.ReadOnly = True
        '
        'USER_COMPUTER_ACCESS
        '
        Me.USER_COMPUTER_ACCESS.HeaderText = "Computer Access"
        Me.USER_COMPUTER_ACCESS.Name = "USER_COMPUTER_ACCESS"
        Me.USER_COMPUTER_ACCESS.ReadOnly = True
        '
        'CreditSale
        '
        Me.CreditSale.HeaderText = "Credit Sale"
        Me.CreditSale.Name = "CreditSale"
        Me.CreditSale.ReadOnly = True
        '
        'cboUserType
        '
        Me.cboUserType.BackColor = System.Drawing.SystemColors.Info
        Me.cboUserType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserType.Items.AddRange(New Object() {"Normal User", "Advance User", "Administrator"})
        Me.cboUserType.Location = New System.Drawing.Point(145, 31)
        Me.cboUserType.Margin = New System.Windows.Forms.Padding(2)
        Me.cboUserType.Name = "cboUserType"
        Me.cboUserType.Size = New System.Drawing.Size(149, 21)
        Me.cboUserType.TabIndex = 26
        '
        'LabelConfirmPassword
        '
        Me.LabelConfirmPassword.AutoSize = True
        Me.LabelConfirmPassword.BackColor = System.Drawing.Color.Transparent
        Me.LabelConfirmPassword.Location = New System.Drawing.Point(7, 81)
        Me.LabelConfirmPassword.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelConfirmPassword.Name = "LabelConfirmPassword"
        Me.LabelConfirmPassword.Size = New System.Drawing.Size(91, 13)
        Me.LabelConfirmPassword.TabIndex = 34
        Me.LabelConfirmPassword.Text = "Confirm Password"
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.BackColor = System.Drawing.SystemColors.Info
        Me.txtConfirmPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConfirmPassword.Location = New System.Drawing.Point(145, 76)
        Me.txtConfirmPassword.Margin = New System.Windows.Forms.Padding(2)
        Me.txtConfirmPassword.MaxLength = 50
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmPassword.Size = New System.Drawing.Size(220, 20)
        Me.txtConfirmPassword.TabIndex = 28
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.BackColor = System.Drawing.Color.Transparent
        Me.LabelPassword.Location = New System.Drawing.Point(7, 59)
        Me.LabelPassword.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(53, 13)
        Me.LabelPassword.TabIndex = 33
        Me.LabelPassword.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Info
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Location = New System.Drawing.Point(145, 54)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPassword.MaxLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(220, 20)
        Me.txtPassword.TabIndex = 27
        '
        'LabelType
        '
        Me.LabelType.AutoSize = True
        Me.LabelType.BackColor = System.Drawing.Color.Transparent
        Me.LabelType.Location = New System.Drawing.Point(7, 38)
        Me.LabelType.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelType.Name = "LabelType"
        Me.LabelType.Size = New System.Drawing.Size(56, 13)
        Me.LabelType.TabIndex = 31
        Me.LabelType.Text = "User Type"
        '
        'txtUserName
        '
        Me.txtUserName.BackColor = System.Drawing.SystemColors.Info
        Me.txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserName.Location = New System.Drawing.Point(145, 5)
        Me.txtUserName.Margin = New System.Windows.Forms.Padding(2)
        Me.txtUserName.MaxLength = 50
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(220, 20)
        Me.txtUserName.TabIndex = 25
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(999, 510)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(68, 29)
        Me.btnSave.TabIndex = 30
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.BackColor = System.Drawing.Color.Transparent
        Me.LabelName.Location = New System.Drawing.Point(7, 12)
        Me.LabelName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(60, 13)
        Me.LabelName.TabIndex = 32
        Me.LabelName.Text = "User Name"
        '
        'ButtonDeleteSignature
        '
        Me.ButtonDeleteSignature.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDeleteSignature.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDeleteSignature.Location = New System.Drawing.Point(584, 88)
        Me.ButtonDeleteSignature.Name = "ButtonDeleteSignature"
        Me.ButtonDeleteSignature.Size = New System.Drawing.Size(56, 25)
        Me.ButtonDeleteSignature.TabIndex = 410
        Me.ButtonDeleteSignature.Text = "Delete"
        Me.ButtonDeleteSignature.UseVisualStyleBackColor = True
        '
        'ButtonAddUpdateSignature
        '
        Me.ButtonAddUpdateSignature.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAddUpdateSignature.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAddUpdateSignature.Location = New System.Drawing.Point(502, 88)
        Me.ButtonAddUpdateSignature.Name = "ButtonAddUpdateSignature"
        Me.ButtonAddUpdateSignature.Size = New System.Drawing.Size(81, 25)
        Me.ButtonAddUpdateSignature.TabIndex = 409
        Me.ButtonAddUpdateSignature.Text = "Add/Update"
        Me.ButtonAddUpdateSignature.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(499, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 16)
        Me.Label26.TabIndex = 408
        Me.Label26.Text = "Signature"
        '
        'PictureBoxSignature
        '
        Me.PictureBoxSignature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxSignature.Location = New System.Drawing.Point(567, 26)
        Me.PictureBoxSignature.Name = "PictureBoxSignature"
        Me.PictureBoxSignature.Size = New System.Drawing.Size(72, 56)
        Me.PictureBoxSignature.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxSignature.TabIndex = 407
        Me.PictureBoxSignature.TabStop = False
        '
        'CheckBoxUSER_SYSTEM_ENTRY_STATUS
        '
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.AutoSize = True
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.Checked = True
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.ForeColor = System.Drawing.Color.Navy
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.Location = New System.Drawing.Point(720, 303)
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.Name = "CheckBoxUSER_SYSTEM_ENTRY_STATUS"
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.Size = New System.Drawing.Size(220, 21)
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.TabIndex = 417
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.Text = "User can access to the system"
        Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS.UseVisualStyleBackColor = True
        '
        'ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO
        '
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.BackColor = System.Drawing.SystemColors.Info
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Location = New System.Drawing.Point(798, 330)
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Name = "ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO"
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.Size = New System.Drawing.Size(83, 21)
        Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO.TabIndex = 419
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(718, 332)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 17)
        Me.Label1.TabIndex = 420
        Me.Label1.Text = "Schedule"
        '
        'DateTimePickerUSER_SYSTEM_ENTRY_FROM_1
        '
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_1.CustomFormat = "hh:mm tt"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_1.Location = New System.Drawing.Point(163, 12)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_1.Name = "DateTimePickerUSER_SYSTEM_ENTRY_FROM_1"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_1.ShowUpDown = True
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_1.Size = New System.Drawing.Size(71, 20)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_1.TabIndex = 422
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(34, 13)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 17)
        Me.Label10.TabIndex = 423
        Me.Label10.Text = "Access Time From"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(238, 13)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 17)
        Me.Label11.TabIndex = 425
        Me.Label11.Text = "To"
        '
        'DateTimePickerUSER_SYSTEM_ENTRY_TO_1
        '
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_1.CustomFormat = "hh:mm tt"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_1.Location = New System.Drawing.Point(264, 12)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_1.Name = "DateTimePickerUSER_SYSTEM_ENTRY_TO_1"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_1.ShowUpDown = True
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_1.Size = New System.Drawing.Size(72, 20)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_1.TabIndex = 424
        '
        'GroupBoxUserShedule
        '
        Me.GroupBoxUserShedule.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxUserShedule.Controls.Add(Me.Label6)
        Me.GroupBoxUserShedule.Controls.Add(Me.Label9)
        Me.GroupBoxUserShedule.Controls.Add(Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_3)
        Me.GroupBoxUserShedule.Controls.Add(Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_3)
        Me.GroupBoxUserShedule.Controls.Add(Me.Label4)
        Me.GroupBoxUserShedule.Controls.Add(Me.Label5)
        Me.GroupBoxUserShedule.Controls.Add(Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_2)
        Me.GroupBoxUserShedule.Controls.Add(Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_2)
        Me.GroupBoxUserShedule.Controls.Add(Me.Label10)
        Me.GroupBoxUserShedule.Controls.Add(Me.Label11)
        Me.GroupBoxUserShedule.Controls.Add(Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_1)
        Me.GroupBoxUserShedule.Controls.Add(Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_1)
        Me.GroupBoxUserShedule.Enabled = False
        Me.GroupBoxUserShedule.Location = New System.Drawing.Point(719, 353)
        Me.GroupBoxUserShedule.Name = "GroupBoxUserShedule"
        Me.GroupBoxUserShedule.Size = New System.Drawing.Size(344, 83)
        Me.GroupBoxUserShedule.TabIndex = 426
        Me.GroupBoxUserShedule.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(120, 57)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 17)
        Me.Label6.TabIndex = 431
        Me.Label6.Text = "and"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(238, 57)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 17)
        Me.Label9.TabIndex = 433
        Me.Label9.Text = "To"
        '
        'DateTimePickerUSER_SYSTEM_ENTRY_FROM_3
        '
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_3.CustomFormat = "hh:mm tt"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_3.Location = New System.Drawing.Point(163, 56)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_3.Name = "DateTimePickerUSER_SYSTEM_ENTRY_FROM_3"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_3.ShowUpDown = True
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_3.Size = New System.Drawing.Size(71, 20)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_3.TabIndex = 430
        '
        'DateTimePickerUSER_SYSTEM_ENTRY_TO_3
        '
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_3.CustomFormat = "hh:mm tt"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_3.Location = New System.Drawing.Point(264, 56)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_3.Name = "DateTimePickerUSER_SYSTEM_ENTRY_TO_3"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_3.ShowUpDown = True
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_3.Size = New System.Drawing.Size(72, 20)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_3.TabIndex = 432
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(120, 35)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 17)
        Me.Label4.TabIndex = 427
        Me.Label4.Text = "and"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(238, 35)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 17)
        Me.Label5.TabIndex = 429
        Me.Label5.Text = "To"
        '
        'DateTimePickerUSER_SYSTEM_ENTRY_FROM_2
        '
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_2.CustomFormat = "hh:mm tt"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_2.Location = New System.Drawing.Point(163, 34)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_2.Name = "DateTimePickerUSER_SYSTEM_ENTRY_FROM_2"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_2.ShowUpDown = True
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_2.Size = New System.Drawing.Size(71, 20)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_FROM_2.TabIndex = 426
        '
        'DateTimePickerUSER_SYSTEM_ENTRY_TO_2
        '
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_2.CustomFormat = "hh:mm tt"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_2.Location = New System.Drawing.Point(264, 34)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_2.Name = "DateTimePickerUSER_SYSTEM_ENTRY_TO_2"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_2.ShowUpDown = True
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_2.Size = New System.Drawing.Size(72, 20)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TO_2.TabIndex = 428
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(942, 303)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 17)
        Me.Label2.TabIndex = 427
        Me.Label2.Text = "till"
        '
        'DateTimePickerUSER_SYSTEM_ENTRY_TILL
        '
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TILL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TILL.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TILL.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TILL.Location = New System.Drawing.Point(966, 303)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TILL.Name = "DateTimePickerUSER_SYSTEM_ENTRY_TILL"
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TILL.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerUSER_SYSTEM_ENTRY_TILL.TabIndex = 428
        '
        'TextBoxUSER_NOTE
        '
        Me.TextBoxUSER_NOTE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxUSER_NOTE.Location = New System.Drawing.Point(798, 463)
        Me.TextBoxUSER_NOTE.Multiline = True
        Me.TextBoxUSER_NOTE.Name = "TextBoxUSER_NOTE"
        Me.TextBoxUSER_NOTE.Size = New System.Drawing.Size(269, 45)
        Me.TextBoxUSER_NOTE.TabIndex = 429
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(717, 471)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 17)
        Me.Label3.TabIndex = 430
        Me.Label3.Text = "Note"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "User Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "User Type"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Discount Percent"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Module"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 250
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Module"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Can Access Till"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 250
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Module"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 250
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Report"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 340
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Module"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 340
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Module"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 150
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Report"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 340
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(718, 443)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 17)
        Me.Label12.TabIndex = 432
        Me.Label12.Text = "PC Access"
        '
        'TextBoxUSER_COMPUTER_ACCESS
        '
        Me.TextBoxUSER_COMPUTER_ACCESS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxUSER_COMPUTER_ACCESS.Location = New System.Drawing.Point(798, 441)
        Me.TextBoxUSER_COMPUTER_ACCESS.Name = "TextBoxUSER_COMPUTER_ACCESS"
        Me.TextBoxUSER_COMPUTER_ACCESS.Size = New System.Drawing.Size(269, 20)
        Me.TextBoxUSER_COMPUTER_ACCESS.TabIndex = 431
        '
        'CheckBoxCreditSale
        '
        Me.CheckBoxCreditSale.AutoSize = True
        Me.CheckBoxCreditSale.Location = New System.Drawing.Point(253, 101)
        Me.CheckBoxCreditSale.Name = "CheckBoxCreditSale"
        Me.CheckBoxCreditSale.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxCreditSale.TabIndex = 433
        Me.CheckBoxCreditSale.Text = "Credit Sale"
        Me.CheckBoxCreditSale.UseVisualStyleBackColor = True
        '
        'LabelMemberName
        '
        Me.LabelMemberName.AutoSize = True
        Me.LabelMemberName.BackColor = System.Drawing.Color.Transparent
        Me.LabelMemberName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMemberName.Location = New System.Drawing.Point(379, 7)
        Me.LabelMemberName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelMemberName.Name = "LabelMemberName"
        Me.LabelMemberName.Size = New System.Drawing.Size(69, 13)
        Me.LabelMemberName.TabIndex = 434
        Me.LabelMemberName.Text = "User Name"
        '
        'ButtonAdmin
        '
        Me.ButtonAdmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAdmin.Location = New System.Drawing.Point(655, 4)
        Me.ButtonAdmin.Name = "ButtonAdmin"
        Me.ButtonAdmin.Size = New System.Drawing.Size(98, 25)
        Me.ButtonAdmin.TabIndex = 435
        Me.ButtonAdmin.Text = "Admin User"
        Me.ButtonAdmin.UseVisualStyleBackColor = True
        '
        'ButtonNormalUser
        '
        Me.ButtonNormalUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNormalUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNormalUser.Location = New System.Drawing.Point(756, 4)
        Me.ButtonNormalUser.Name = "ButtonNormalUser"
        Me.ButtonNormalUser.Size = New System.Drawing.Size(98, 25)
        Me.ButtonNormalUser.TabIndex = 436
        Me.ButtonNormalUser.Text = "Normal User"
        Me.ButtonNormalUser.UseVisualStyleBackColor = True
        '
        'ButtonAdvanceUser
        '
        Me.ButtonAdvanceUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAdvanceUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAdvanceUser.Location = New System.Drawing.Point(858, 4)
        Me.ButtonAdvanceUser.Name = "ButtonAdvanceUser"
        Me.ButtonAdvanceUser.Size = New System.Drawing.Size(98, 25)
        Me.ButtonAdvanceUser.TabIndex = 437
        Me.ButtonAdvanceUser.Text = "Advance User"
        Me.ButtonAdvanceUser.UseVisualStyleBackColor = True
        '
        'ButtonClearAll
        '
        Me.ButtonClearAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClearAll.Location = New System.Drawing.Point(959, 4)
        Me.ButtonClearAll.Name = "ButtonClearAll"
        Me.ButtonClearAll.Size = New System.Drawing.Size(98, 25)
        Me.ButtonClearAll.TabIndex = 438
        Me.ButtonClearAll.Text = "Clear All"
        Me.ButtonClearAll.UseVisualStyleBackColor = True
        '
        'LabelNumberofAdmin
        '
        Me.LabelNumberofAdmin.BackColor = System.Drawing.Color.Transparent
        Me.LabelNumberofAdmin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNumberofAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNumberofAdmin.ForeColor = System.Drawing.Color.Green
        Me.LabelNumberofAdmin.Location = New System.Drawing.Point(655, 32)
        Me.LabelNumberofAdmin.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelNumberofAdmin.Name = "LabelNumberofAdmin"
        Me.LabelNumberofAdmin.Size = New System.Drawing.Size(98, 18)
        Me.LabelNumberofAdmin.TabIndex = 439
        Me.LabelNumberofAdmin.Text = "0"
        Me.LabelNumberofAdmin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelNumberofNormalUser
        '
        Me.LabelNumberofNormalUser.BackColor = System.Drawing.Color.Transparent
        Me.LabelNumberofNormalUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNumberofNormalUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNumberofNormalUser.ForeColor = System.Drawing.Color.Green
        Me.LabelNumberofNormalUser.Location = New System.Drawing.Point(756, 32)
        Me.LabelNumberofNormalUser.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelNumberofNormalUser.Name = "LabelNumberofNormalUser"
        Me.LabelNumberofNormalUser.Size = New System.Drawing.Size(98, 18)
        Me.LabelNumberofNormalUser.TabIndex = 440
        Me.LabelNumberofNormalUser.Text = "0"
        Me.LabelNumberofNormalUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelNumberofAdvanaceUser
        '
        Me.LabelNumberofAdvanaceUser.BackColor = System.Drawing.Color.Transparent
        Me.LabelNumberofAdvanaceUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNumberofAdvanaceUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNumberofAdvanaceUser.ForeColor = System.Drawing.Color.Green
        Me.LabelNumberofAdvanaceUser.Location = New System.Drawing.Point(858, 32)
        Me.LabelNumberofAdvanaceUser.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelNumberofAdvanaceUser.Name = "LabelNumberofAdvanaceUser"
        Me.LabelNumberofAdvanaceUser.Size = New System.Drawing.Size(98, 18)
        Me.LabelNumberofAdvanaceUser.TabIndex = 441
        Me.LabelNumberofAdvanaceUser.Text = "0"
        Me.LabelNumberofAdvanaceUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelTotalUser
        '
        Me.LabelTotalUser.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTotalUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalUser.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTotalUser.Location = New System.Drawing.Point(959, 32)
        Me.LabelTotalUser.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTotalUser.Name = "LabelTotalUser"
        Me.LabelTotalUser.Size = New System.Drawing.Size(98, 18)
        Me.LabelTotalUser.TabIndex = 442
        Me.LabelTotalUser.Text = "0"
        Me.LabelTotalUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1079, 543)
        Me.Controls.Add(Me.LabelTotalUser)
        Me.Controls.Add(Me.LabelNumberofAdvanaceUser)
        Me.Controls.Add(Me.LabelNumberofNormalUser)
        Me.Controls.Add(Me.LabelNumberofAdmin)
        Me.Controls.Add(Me.ButtonClearAll)
        Me.Controls.Add(Me.ButtonAdvanceUser)
        Me.Controls.Add(Me.ButtonNormalUser)
        Me.Controls.Add(Me.ButtonAdmin)
        Me.Controls.Add(Me.LabelMemberName)
        Me.Controls.Add(Me.CheckBoxCreditSale)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBoxUSER_COMPUTER_ACCESS)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxUSER_NOTE)
        Me.Controls.Add(Me.DateTimePickerUSER_SYSTEM_ENTRY_TILL)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBoxUserShedule)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxUSER_SYSTEM_ENTRY_SCHEDULE_NO)
        Me.Controls.Add(Me.CheckBoxUSER_SYSTEM_ENTRY_STATUS)
        Me.Controls.Add(Me.ButtonDeleteSignature)
        Me.Controls.Add(Me.ButtonAddUpdateSignature)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.PictureBoxSignature)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.DataGridViewReportAccess)
        Me.Controls.Add(Me.DataGridViewModuleAccess)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelMaxDiscount)
        Me.Controls.Add(Me.TextBoxMaxDiscountPercent)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cboUserType)
        Me.Controls.Add(Me.LabelConfirmPassword)
        Me.Controls.Add(Me.txtConfirmPassword)
        Me.Controls.Add(Me.LabelPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.LabelType)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.LabelName)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FormUsers"
        Me.Text = "Users"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridViewReportAccess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewModuleAccess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSignature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxUserShedule.ResumeLayout(False)
        Me.GroupBoxUserShedule.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
