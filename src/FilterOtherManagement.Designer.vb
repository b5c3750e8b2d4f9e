<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FilterOtherManagement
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
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.ButtonShowReport = New System.Windows.Forms.Button()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxMembershipOf = New System.Windows.Forms.ComboBox()
        Me.LabelMembershipOf = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelMember = New System.Windows.Forms.Label()
        Me.ComboBoxMember = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateFrom.Location = New System.Drawing.Point(406, 134)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(74, 17)
        Me.LabelDateFrom.TabIndex = 0
        Me.LabelDateFrom.Text = "Date From"
        '
        'DTPFrom
        '
        Me.DTPFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(517, 128)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(154, 20)
        Me.DTPFrom.TabIndex = 1
        '
        'DTPTo
        '
        Me.DTPTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(517, 154)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(154, 20)
        Me.DTPTo.TabIndex = 2
        '
        'LabelDateTo
        '
        Me.LabelDateTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateTo.Location = New System.Drawing.Point(406, 158)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(59, 17)
        Me.LabelDateTo.TabIndex = 2
        Me.LabelDateTo.Text = "Date To"
        '
        'ButtonShowReport
        '
        Me.ButtonShowReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonShowReport.Location = New System.Drawing.Point(674, 322)
        Me.ButtonShowReport.Name = "ButtonShowReport"
        Me.ButtonShowReport.Size = New System.Drawing.Size(117, 23)
        Me.ButtonShowReport.TabIndex = 4
        Me.ButtonShowReport.Text = "Show &Report"
        Me.ButtonShowReport.UseVisualStyleBackColor = True
        '
        'DateTimePickerTimeFrom
        '
        Me.DateTimePickerTimeFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePickerTimeFrom.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(677, 128)
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.DateTimePickerTimeFrom.ShowUpDown = True
        Me.DateTimePickerTimeFrom.Size = New System.Drawing.Size(93, 20)
        Me.DateTimePickerTimeFrom.TabIndex = 55
        '
        'DateTimePickerTimeTo
        '
        Me.DateTimePickerTimeTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePickerTimeTo.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeTo.Location = New System.Drawing.Point(677, 154)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.ShowUpDown = True
        Me.DateTimePickerTimeTo.Size = New System.Drawing.Size(93, 20)
        Me.DateTimePickerTimeTo.TabIndex = 65
        '
        'ComboBoxMembershipOf
        '
        Me.ComboBoxMembershipOf.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxMembershipOf.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMembershipOf.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMembershipOf.Location = New System.Drawing.Point(517, 179)
        Me.ComboBoxMembershipOf.Name = "ComboBoxMembershipOf"
        Me.ComboBoxMembershipOf.Size = New System.Drawing.Size(253, 21)
        Me.ComboBoxMembershipOf.Sorted = True
        Me.ComboBoxMembershipOf.TabIndex = 4
        '
        'LabelMembershipOf
        '
        Me.LabelMembershipOf.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelMembershipOf.AutoSize = True
        Me.LabelMembershipOf.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelMembershipOf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMembershipOf.Location = New System.Drawing.Point(406, 182)
        Me.LabelMembershipOf.Name = "LabelMembershipOf"
        Me.LabelMembershipOf.Size = New System.Drawing.Size(104, 17)
        Me.LabelMembershipOf.TabIndex = 10
        Me.LabelMembershipOf.Text = "Membership Of"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox1.Location = New System.Drawing.Point(392, 85)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(399, 231)
        Me.PictureBox1.TabIndex = 66
        Me.PictureBox1.TabStop = False
        '
        'LabelMember
        '
        Me.LabelMember.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelMember.AutoSize = True
        Me.LabelMember.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelMember.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMember.Location = New System.Drawing.Point(406, 209)
        Me.LabelMember.Name = "LabelMember"
        Me.LabelMember.Size = New System.Drawing.Size(59, 17)
        Me.LabelMember.TabIndex = 69
        Me.LabelMember.Text = "Member"
        '
        'ComboBoxMember
        '
        Me.ComboBoxMember.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxMember.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxMember.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxMember.Location = New System.Drawing.Point(517, 206)
        Me.ComboBoxMember.Name = "ComboBoxMember"
        Me.ComboBoxMember.Size = New System.Drawing.Size(253, 21)
        Me.ComboBoxMember.Sorted = True
        Me.ComboBoxMember.TabIndex = 68
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.LightSteelBlue
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReportName, Me.ReportTitle, Me.ReportOrder})
        Me.DataGridView1.Location = New System.Drawing.Point(3, 1)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(300, 484)
        Me.DataGridView1.TabIndex = 70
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
        Me.ReportTitle.Width = 280
        '
        'ReportOrder
        '
        Me.ReportOrder.HeaderText = "Order"
        Me.ReportOrder.Name = "ReportOrder"
        Me.ReportOrder.ReadOnly = True
        Me.ReportOrder.Visible = False
        '
        'FilterOtherManagement
        '
        Me.AcceptButton = Me.ButtonShowReport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(897, 486)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LabelMember)
        Me.Controls.Add(Me.ComboBoxMember)
        Me.Controls.Add(Me.LabelMembershipOf)
        Me.Controls.Add(Me.ComboBoxMembershipOf)
        Me.Controls.Add(Me.DateTimePickerTimeTo)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.ButtonShowReport)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "FilterOtherManagement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filter"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelDateFrom As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDateTo As System.Windows.Forms.Label
    Friend WithEvents ButtonShowReport As System.Windows.Forms.Button
    Friend WithEvents DateTimePickerTimeFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerTimeTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBoxMembershipOf As System.Windows.Forms.ComboBox
    Friend WithEvents LabelMembershipOf As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelMember As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMember As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ReportName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportOrder As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
