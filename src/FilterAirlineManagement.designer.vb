<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FilterAirlineManagement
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxAgentBankGuaranteeExpireNotice = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxINR = New System.Windows.Forms.TextBox()
        Me.TextBoxUSD = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBoxSendEmailSetting.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EMail
        '
        Me.EMail.HeaderText = "E-Mail"
        Me.EMail.MinimumWidth = 6
        Me.EMail.Name = "EMail"
        Me.EMail.Width = 40
        '
        'CheckBoxSummary
        '
        Me.CheckBoxSummary.AutoSize = True
        Me.CheckBoxSummary.Location = New System.Drawing.Point(20, 203)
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
        Me.GroupBoxSendEmailSetting.Location = New System.Drawing.Point(1, 531)
        Me.GroupBoxSendEmailSetting.Name = "GroupBoxSendEmailSetting"
        Me.GroupBoxSendEmailSetting.Size = New System.Drawing.Size(935, 40)
        Me.GroupBoxSendEmailSetting.TabIndex = 278
        Me.GroupBoxSendEmailSetting.TabStop = False
        '
        'ButtonEmailSave
        '
        Me.ButtonEmailSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEmailSave.Location = New System.Drawing.Point(778, 8)
        Me.ButtonEmailSave.Name = "ButtonEmailSave"
        Me.ButtonEmailSave.Size = New System.Drawing.Size(75, 21)
        Me.ButtonEmailSave.TabIndex = 280
        Me.ButtonEmailSave.Text = "Save"
        '
        'CheckBoxAutoSend
        '
        Me.CheckBoxAutoSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoSend.AutoCheck = False
        Me.CheckBoxAutoSend.AutoSize = True
        Me.CheckBoxAutoSend.Location = New System.Drawing.Point(585, 11)
        Me.CheckBoxAutoSend.Name = "CheckBoxAutoSend"
        Me.CheckBoxAutoSend.Size = New System.Drawing.Size(76, 17)
        Me.CheckBoxAutoSend.TabIndex = 278
        Me.CheckBoxAutoSend.Text = "Auto Send"
        Me.CheckBoxAutoSend.UseVisualStyleBackColor = True
        '
        'ButtonSendEmail
        '
        Me.ButtonSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendEmail.Location = New System.Drawing.Point(854, 8)
        Me.ButtonSendEmail.Name = "ButtonSendEmail"
        Me.ButtonSendEmail.Size = New System.Drawing.Size(75, 21)
        Me.ButtonSendEmail.TabIndex = 277
        Me.ButtonSendEmail.Text = "Send"
        '
        'LabelEmailTo
        '
        Me.LabelEmailTo.AutoSize = True
        Me.LabelEmailTo.Location = New System.Drawing.Point(10, 13)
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
        Me.TextBoxEmailTo.Location = New System.Drawing.Point(62, 9)
        Me.TextBoxEmailTo.Name = "TextBoxEmailTo"
        Me.TextBoxEmailTo.Size = New System.Drawing.Size(515, 20)
        Me.TextBoxEmailTo.TabIndex = 275
        '
        'LabelSendingTime
        '
        Me.LabelSendingTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSendingTime.AutoSize = True
        Me.LabelSendingTime.Location = New System.Drawing.Point(659, 13)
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
        Me.DateTimePickerEmailSendingTime.Location = New System.Drawing.Point(693, 8)
        Me.DateTimePickerEmailSendingTime.Name = "DateTimePickerEmailSendingTime"
        Me.DateTimePickerEmailSendingTime.ShowUpDown = True
        Me.DateTimePickerEmailSendingTime.Size = New System.Drawing.Size(78, 22)
        Me.DateTimePickerEmailSendingTime.TabIndex = 268
        Me.DateTimePickerEmailSendingTime.Visible = False
        '
        'TimerEmailSend
        '
        Me.TimerEmailSend.Enabled = True
        Me.TimerEmailSend.Interval = 60000
        '
        'LabelTime
        '
        Me.LabelTime.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LabelTime.AutoSize = True
        Me.LabelTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTime.Location = New System.Drawing.Point(400, 580)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.Size = New System.Drawing.Size(66, 25)
        Me.LabelTime.TabIndex = 279
        Me.LabelTime.Text = "TIME"
        Me.LabelTime.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DTPFrom)
        Me.GroupBox1.Controls.Add(Me.CheckBoxSummary)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DTPTo)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerTimeTo)
        Me.GroupBox1.Location = New System.Drawing.Point(386, 155)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(437, 238)
        Me.GroupBox1.TabIndex = 280
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date From"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(121, 17)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(144, 22)
        Me.DTPFrom.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Date To"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(121, 43)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(144, 22)
        Me.DTPTo.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(327, 197)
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
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(271, 17)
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
        Me.DateTimePickerTimeTo.Location = New System.Drawing.Point(271, 43)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.ShowUpDown = True
        Me.DateTimePickerTimeTo.Size = New System.Drawing.Size(123, 22)
        Me.DateTimePickerTimeTo.TabIndex = 6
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
        Me.DataGridView1.Location = New System.Drawing.Point(1, 2)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(300, 528)
        Me.DataGridView1.TabIndex = 277
        '
        'ReportName
        '
        Me.ReportName.HeaderText = "ReportName"
        Me.ReportName.MinimumWidth = 6
        Me.ReportName.Name = "ReportName"
        Me.ReportName.ReadOnly = True
        Me.ReportName.Visible = False
        Me.ReportName.Width = 125
        '
        'ReportTitle
        '
        Me.ReportTitle.HeaderText = "Reports"
        Me.ReportTitle.MinimumWidth = 6
        Me.ReportTitle.Name = "ReportTitle"
        Me.ReportTitle.ReadOnly = True
        Me.ReportTitle.Width = 240
        '
        'ReportOrder
        '
        Me.ReportOrder.HeaderText = "Order"
        Me.ReportOrder.MinimumWidth = 6
        Me.ReportOrder.Name = "ReportOrder"
        Me.ReportOrder.ReadOnly = True
        Me.ReportOrder.Visible = False
        Me.ReportOrder.Width = 125
        '
        'CheckBoxAgentBankGuaranteeExpireNotice
        '
        Me.CheckBoxAgentBankGuaranteeExpireNotice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CheckBoxAgentBankGuaranteeExpireNotice.AutoSize = True
        Me.CheckBoxAgentBankGuaranteeExpireNotice.Checked = True
        Me.CheckBoxAgentBankGuaranteeExpireNotice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAgentBankGuaranteeExpireNotice.Location = New System.Drawing.Point(578, 400)
        Me.CheckBoxAgentBankGuaranteeExpireNotice.Name = "CheckBoxAgentBankGuaranteeExpireNotice"
        Me.CheckBoxAgentBankGuaranteeExpireNotice.Size = New System.Drawing.Size(254, 17)
        Me.CheckBoxAgentBankGuaranteeExpireNotice.TabIndex = 281
        Me.CheckBoxAgentBankGuaranteeExpireNotice.Text = "Auto Send Agent Bank Guarantee Expire Notice"
        Me.CheckBoxAgentBankGuaranteeExpireNotice.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ReportName"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Reports"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Order"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'TextBoxINR
        '
        Me.TextBoxINR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBoxINR.Location = New System.Drawing.Point(511, 115)
        Me.TextBoxINR.Name = "TextBoxINR"
        Me.TextBoxINR.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxINR.TabIndex = 282
        '
        'TextBoxUSD
        '
        Me.TextBoxUSD.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBoxUSD.Location = New System.Drawing.Point(617, 115)
        Me.TextBoxUSD.Name = "TextBoxUSD"
        Me.TextBoxUSD.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxUSD.TabIndex = 283
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(383, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 284
        Me.Label3.Text = "Currency Rate:"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(515, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 16)
        Me.Label4.TabIndex = 285
        Me.Label4.Text = "INR"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(620, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 16)
        Me.Label5.TabIndex = 286
        Me.Label5.Text = "USD"
        '
        'FilterAirlineManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(935, 615)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxUSD)
        Me.Controls.Add(Me.TextBoxINR)
        Me.Controls.Add(Me.CheckBoxAgentBankGuaranteeExpireNotice)
        Me.Controls.Add(Me.GroupBoxSendEmailSetting)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "FilterAirlineManagement"
        Me.Text = "FilterAirlineManagement"
        Me.GroupBoxSendEmailSetting.ResumeLayout(False)
        Me.GroupBoxSendEmailSetting.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMail As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CheckBoxSummary As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxSendEmailSetting As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonEmailSave As System.Windows.Forms.Button
    Friend WithEvents CheckBoxAutoSend As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSendEmail As System.Windows.Forms.Button
    Friend WithEvents LabelEmailTo As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmailTo As System.Windows.Forms.TextBox
    Friend WithEvents LabelSendingTime As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerEmailSendingTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimerEmailSend As System.Windows.Forms.Timer
    Friend WithEvents LabelTime As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportOrder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxAgentBankGuaranteeExpireNotice As CheckBox
    Friend WithEvents TextBoxINR As TextBox
    Friend WithEvents TextBoxUSD As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
End Class
