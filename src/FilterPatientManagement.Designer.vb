Partial Class FilterPatientManagement
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxItem = New System.Windows.Forms.TextBox()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.ComboBoxItemName = New System.Windows.Forms.ComboBox()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        Me.ComboBoxParty = New System.Windows.Forms.ComboBox()
        Me.LabelItemCodeNew = New System.Windows.Forms.Label()
        Me.LabelUser = New System.Windows.Forms.Label()
        Me.LabelTest = New System.Windows.Forms.Label()
        Me.LabelPatientReferredBy = New System.Windows.Forms.Label()
        Me.ComboBoxPatientReferredBy = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EMail = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CheckBoxSummary = New System.Windows.Forms.CheckBox()
        Me.GroupBoxSendEmailSetting = New System.Windows.Forms.GroupBox()
        Me.ButtonEmailSave = New System.Windows.Forms.Button()
        Me.CheckBoxAutoSend = New System.Windows.Forms.CheckBox()
        Me.ButtonSendEmail = New System.Windows.Forms.Button()
        Me.LabelEmailTo = New System.Windows.Forms.Label()
        Me.TextBoxEmailTo = New System.Windows.Forms.TextBox()
        Me.LabelSendingTime = New System.Windows.Forms.Label()
        Me.DateTimePickerEmailSendingTime = New System.Windows.Forms.DateTimePicker()
        Me.TimerEmailSend = New System.Windows.Forms.Timer(Me.components)
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAllUser = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxQueryTimeOut = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSendEmailSetting.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date From"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(120, 20)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(144, 22)
        Me.DTPFrom.TabIndex = 1
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(120, 46)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(144, 22)
        Me.DTPTo.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Date To"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(326, 200)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 26)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Show &Report"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DateTimePickerTimeFrom
        '
        Me.DateTimePickerTimeFrom.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(270, 20)
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.DateTimePickerTimeFrom.ShowUpDown = True
        Me.DateTimePickerTimeFrom.Size = New System.Drawing.Size(123, 22)
        Me.DateTimePickerTimeFrom.TabIndex = 5
        '
        'DateTimePickerTimeTo
        '
        Me.DateTimePickerTimeTo.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeTo.Location = New System.Drawing.Point(270, 46)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.ShowUpDown = True
        Me.DateTimePickerTimeTo.Size = New System.Drawing.Size(123, 22)
        Me.DateTimePickerTimeTo.TabIndex = 6
        '
        'TextBoxItem
        '
        Me.TextBoxItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItem.Location = New System.Drawing.Point(120, 72)
        Me.TextBoxItem.Name = "TextBoxItem"
        Me.TextBoxItem.Size = New System.Drawing.Size(144, 22)
        Me.TextBoxItem.TabIndex = 7
        Me.TextBoxItem.Visible = False
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.Location = New System.Drawing.Point(16, 75)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 16)
        Me.LabelItem.TabIndex = 8
        Me.LabelItem.Text = "Item Code"
        Me.LabelItem.Visible = False
        '
        'ComboBoxItemName
        '
        Me.ComboBoxItemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxItemName.FormattingEnabled = True
        Me.ComboBoxItemName.Location = New System.Drawing.Point(120, 99)
        Me.ComboBoxItemName.Name = "ComboBoxItemName"
        Me.ComboBoxItemName.Size = New System.Drawing.Size(273, 24)
        Me.ComboBoxItemName.TabIndex = 9
        Me.ComboBoxItemName.Visible = False
        '
        'LabelSupplier
        '
        Me.LabelSupplier.AutoSize = True
        Me.LabelSupplier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelSupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSupplier.Location = New System.Drawing.Point(16, 104)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.Size = New System.Drawing.Size(57, 16)
        Me.LabelSupplier.TabIndex = 12
        Me.LabelSupplier.Text = "Supplier"
        Me.LabelSupplier.Visible = False
        '
        'ComboBoxParty
        '
        Me.ComboBoxParty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxParty.FormattingEnabled = True
        Me.ComboBoxParty.Location = New System.Drawing.Point(119, 128)
        Me.ComboBoxParty.Name = "ComboBoxParty"
        Me.ComboBoxParty.Size = New System.Drawing.Size(273, 24)
        Me.ComboBoxParty.TabIndex = 11
        Me.ComboBoxParty.Visible = False
        '
        'LabelItemCodeNew
        '
        Me.LabelItemCodeNew.AutoSize = True
        Me.LabelItemCodeNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelItemCodeNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItemCodeNew.Location = New System.Drawing.Point(42, 105)
        Me.LabelItemCodeNew.Name = "LabelItemCodeNew"
        Me.LabelItemCodeNew.Size = New System.Drawing.Size(72, 16)
        Me.LabelItemCodeNew.TabIndex = 13
        Me.LabelItemCodeNew.Text = "Item Name"
        '
        'LabelUser
        '
        Me.LabelUser.AutoSize = True
        Me.LabelUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUser.Location = New System.Drawing.Point(16, 105)
        Me.LabelUser.Name = "LabelUser"
        Me.LabelUser.Size = New System.Drawing.Size(36, 16)
        Me.LabelUser.TabIndex = 14
        Me.LabelUser.Text = "User"
        Me.LabelUser.Visible = False
        '
        'LabelTest
        '
        Me.LabelTest.AutoSize = True
        Me.LabelTest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTest.Location = New System.Drawing.Point(16, 131)
        Me.LabelTest.Name = "LabelTest"
        Me.LabelTest.Size = New System.Drawing.Size(93, 16)
        Me.LabelTest.TabIndex = 15
        Me.LabelTest.Text = "Service Name"
        Me.LabelTest.Visible = False
        '
        'LabelPatientReferredBy
        '
        Me.LabelPatientReferredBy.AutoSize = True
        Me.LabelPatientReferredBy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelPatientReferredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPatientReferredBy.Location = New System.Drawing.Point(17, 161)
        Me.LabelPatientReferredBy.Name = "LabelPatientReferredBy"
        Me.LabelPatientReferredBy.Size = New System.Drawing.Size(79, 16)
        Me.LabelPatientReferredBy.TabIndex = 30
        Me.LabelPatientReferredBy.Text = "Referred By"
        Me.LabelPatientReferredBy.Visible = False
        '
        'ComboBoxPatientReferredBy
        '
        Me.ComboBoxPatientReferredBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxPatientReferredBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxPatientReferredBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPatientReferredBy.FormattingEnabled = True
        Me.ComboBoxPatientReferredBy.Location = New System.Drawing.Point(120, 158)
        Me.ComboBoxPatientReferredBy.Name = "ComboBoxPatientReferredBy"
        Me.ComboBoxPatientReferredBy.Size = New System.Drawing.Size(273, 24)
        Me.ComboBoxPatientReferredBy.TabIndex = 29
        Me.ComboBoxPatientReferredBy.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReportName, Me.ReportTitle, Me.ReportOrder, Me.EMail})
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(300, 528)
        Me.DataGridView1.TabIndex = 43
        '
        'ReportName
        '
        Me.ReportName.HeaderText = "ReportName"
        Me.ReportName.Name = "ReportName"
        Me.ReportName.ReadOnly = True
        Me.ReportName.Visible = False
        '
        'ReportTitle
        '
        Me.ReportTitle.HeaderText = "Reports"
        Me.ReportTitle.Name = "ReportTitle"
        Me.ReportTitle.ReadOnly = True
        Me.ReportTitle.Width = 240
        '
        'ReportOrder
        '
        Me.ReportOrder.HeaderText = "Order"
        Me.ReportOrder.Name = "ReportOrder"
        Me.ReportOrder.ReadOnly = True
        Me.ReportOrder.Visible = False
        '
        'EMail
        '
        Me.EMail.HeaderText = "E-Mail"
        Me.EMail.Name = "EMail"
        Me.EMail.Width = 40
        '
        'CheckBoxSummary
        '
        Me.CheckBoxSummary.AutoSize = True
        Me.CheckBoxSummary.Location = New System.Drawing.Point(19, 206)
        Me.CheckBoxSummary.Name = "CheckBoxSummary"
        Me.CheckBoxSummary.Size = New System.Drawing.Size(69, 17)
        Me.CheckBoxSummary.TabIndex = 44
        Me.CheckBoxSummary.Text = "Summary"
        Me.CheckBoxSummary.UseVisualStyleBackColor = True
        '
        'GroupBoxSendEmailSetting
        '
        Me.GroupBoxSendEmailSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSendEmailSetting.BackColor = System.Drawing.Color.LightBlue
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.ButtonEmailSave)
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.CheckBoxAutoSend)
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.ButtonSendEmail)
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.LabelEmailTo)
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.TextBoxEmailTo)
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.LabelSendingTime)
        Me.GroupBoxSendEmailSetting.Controls.Add(Me.DateTimePickerEmailSendingTime)
        Me.GroupBoxSendEmailSetting.Location = New System.Drawing.Point(0, 528)
        Me.GroupBoxSendEmailSetting.Name = "GroupBoxSendEmailSetting"
        Me.GroupBoxSendEmailSetting.Size = New System.Drawing.Size(945, 40)
        Me.GroupBoxSendEmailSetting.TabIndex = 274
        Me.GroupBoxSendEmailSetting.TabStop = False
        '
        'ButtonEmailSave
        '
        Me.ButtonEmailSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEmailSave.Location = New System.Drawing.Point(787, 11)
        Me.ButtonEmailSave.Name = "ButtonEmailSave"
        Me.ButtonEmailSave.Size = New System.Drawing.Size(75, 21)
        Me.ButtonEmailSave.TabIndex = 280
        Me.ButtonEmailSave.Text = "Save"
        '
        'CheckBoxAutoSend
        '
        Me.CheckBoxAutoSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoSend.AutoSize = True
        Me.CheckBoxAutoSend.Location = New System.Drawing.Point(594, 14)
        Me.CheckBoxAutoSend.Name = "CheckBoxAutoSend"
        Me.CheckBoxAutoSend.Size = New System.Drawing.Size(76, 17)
        Me.CheckBoxAutoSend.TabIndex = 278
        Me.CheckBoxAutoSend.Text = "Auto Send"
        Me.CheckBoxAutoSend.UseVisualStyleBackColor = True
        '
        'ButtonSendEmail
        '
        Me.ButtonSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendEmail.Location = New System.Drawing.Point(863, 11)
        Me.ButtonSendEmail.Name = "ButtonSendEmail"
        Me.ButtonSendEmail.Size = New System.Drawing.Size(75, 21)
        Me.ButtonSendEmail.TabIndex = 277
        Me.ButtonSendEmail.Text = "Send"
        '
        'LabelEmailTo
        '
        Me.LabelEmailTo.AutoSize = True
        Me.LabelEmailTo.Location = New System.Drawing.Point(10, 16)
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
        Me.TextBoxEmailTo.Location = New System.Drawing.Point(61, 12)
        Me.TextBoxEmailTo.Name = "TextBoxEmailTo"
        Me.TextBoxEmailTo.Size = New System.Drawing.Size(525, 20)
        Me.TextBoxEmailTo.TabIndex = 275
        '
        'LabelSendingTime
        '
        Me.LabelSendingTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSendingTime.AutoSize = True
        Me.LabelSendingTime.Location = New System.Drawing.Point(668, 16)
        Me.LabelSendingTime.Name = "LabelSendingTime"
        Me.LabelSendingTime.Size = New System.Drawing.Size(30, 13)
        Me.LabelSendingTime.TabIndex = 269
        Me.LabelSendingTime.Text = "Time"
        Me.LabelSendingTime.Visible = False
        '
        'DateTimePickerEmailSendingTime
        '
        Me.DateTimePickerEmailSendingTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerEmailSendingTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerEmailSendingTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerEmailSendingTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerEmailSendingTime.Location = New System.Drawing.Point(702, 11)
        Me.DateTimePickerEmailSendingTime.Name = "DateTimePickerEmailSendingTime"
        Me.DateTimePickerEmailSendingTime.ShowUpDown = True
        Me.DateTimePickerEmailSendingTime.Size = New System.Drawing.Size(78, 22)
        Me.DateTimePickerEmailSendingTime.TabIndex = 268
        Me.DateTimePickerEmailSendingTime.Visible = False
        '
        'TimerEmailSend
        '
        Me.TimerEmailSend.Interval = 60000
        '
        'LabelTime
        '
        Me.LabelTime.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LabelTime.AutoSize = True
        Me.LabelTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTime.Location = New System.Drawing.Point(404, 578)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(66, 25)
        Me.LabelTime.TabIndex = 275
        Me.LabelTime.Text = "TIME"
        Me.LabelTime.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.CheckBoxAllUser)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DTPFrom)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSummary)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DTPTo)
        Me.GroupBox1.Controls.Add(Me.LabelPatientReferredBy)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxPatientReferredBy)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.GroupBox1.Controls.Add(Me.LabelTest)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerTimeTo)
        Me.GroupBox1.Controls.Add(Me.LabelUser)
        Me.GroupBox1.Controls.Add(Me.TextBoxItem)
        Me.GroupBox1.Controls.Add(Me.LabelItemCodeNew)
        Me.GroupBox1.Controls.Add(Me.LabelItem)
        Me.GroupBox1.Controls.Add(Me.LabelSupplier)
        Me.GroupBox1.Controls.Add(Me.ComboBoxItemName)
        Me.GroupBox1.Controls.Add(Me.ComboBoxParty)
        Me.GroupBox1.Location = New System.Drawing.Point(390, 153)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(437, 238)
        Me.GroupBox1.TabIndex = 276
        Me.GroupBox1.TabStop = False
        '
        'CheckBoxAllUser
        '
        Me.CheckBoxAllUser.AutoSize = True
        Me.CheckBoxAllUser.Location = New System.Drawing.Point(94, 206)
        Me.CheckBoxAllUser.Name = "CheckBoxAllUser"
        Me.CheckBoxAllUser.Size = New System.Drawing.Size(62, 17)
        Me.CheckBoxAllUser.TabIndex = 45
        Me.CheckBoxAllUser.Text = "All User"
        Me.CheckBoxAllUser.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ReportName"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Reports"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(785, 505)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 278
        Me.Label3.Text = "Query Time Out"
        '
        'TextBoxQueryTimeOut
        '
        Me.TextBoxQueryTimeOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxQueryTimeOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxQueryTimeOut.Enabled = False
        Me.TextBoxQueryTimeOut.Location = New System.Drawing.Point(868, 502)
        Me.TextBoxQueryTimeOut.Name = "TextBoxQueryTimeOut"
        Me.TextBoxQueryTimeOut.Size = New System.Drawing.Size(67, 20)
        Me.TextBoxQueryTimeOut.TabIndex = 277
        Me.TextBoxQueryTimeOut.Text = "60"
        '
        'FilterPatientManagement
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(945, 615)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxQueryTimeOut)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.GroupBoxSendEmailSetting)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FilterPatientManagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filter"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSendEmailSetting.ResumeLayout(False)
        Me.GroupBoxSendEmailSetting.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxItem As System.Windows.Forms.TextBox
    Friend WithEvents LabelItem As System.Windows.Forms.Label
End Class
