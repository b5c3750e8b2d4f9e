<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FilterOfficeManagement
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
        Me.ComboBoxSalaryOn = New System.Windows.Forms.ComboBox()
        Me.LabelSalaryOn = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelEmployee = New System.Windows.Forms.Label()
        Me.ComboBoxEmployee = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelRosterDate = New System.Windows.Forms.Label()
        Me.ComboBoxRosterDate = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelDateFrom.Location = New System.Drawing.Point(399, 134)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(56, 13)
        Me.LabelDateFrom.TabIndex = 0
        Me.LabelDateFrom.Text = "Date From"
        '
        'DTPFrom
        '
        Me.DTPFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(486, 128)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(154, 20)
        Me.DTPFrom.TabIndex = 1
        '
        'DTPTo
        '
        Me.DTPTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(486, 154)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(154, 20)
        Me.DTPTo.TabIndex = 2
        '
        'LabelDateTo
        '
        Me.LabelDateTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelDateTo.Location = New System.Drawing.Point(399, 158)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(46, 13)
        Me.LabelDateTo.TabIndex = 2
        Me.LabelDateTo.Text = "Date To"
        '
        'ButtonShowReport
        '
        Me.ButtonShowReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonShowReport.Location = New System.Drawing.Point(667, 322)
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
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(646, 128)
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
        Me.DateTimePickerTimeTo.Location = New System.Drawing.Point(646, 154)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.ShowUpDown = True
        Me.DateTimePickerTimeTo.Size = New System.Drawing.Size(93, 20)
        Me.DateTimePickerTimeTo.TabIndex = 65
        '
        'ComboBoxSalaryOn
        '
        Me.ComboBoxSalaryOn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxSalaryOn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSalaryOn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSalaryOn.Location = New System.Drawing.Point(486, 179)
        Me.ComboBoxSalaryOn.Name = "ComboBoxSalaryOn"
        Me.ComboBoxSalaryOn.Size = New System.Drawing.Size(253, 21)
        Me.ComboBoxSalaryOn.Sorted = True
        Me.ComboBoxSalaryOn.TabIndex = 4
        '
        'LabelSalaryOn
        '
        Me.LabelSalaryOn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelSalaryOn.AutoSize = True
        Me.LabelSalaryOn.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelSalaryOn.Location = New System.Drawing.Point(399, 182)
        Me.LabelSalaryOn.Name = "LabelSalaryOn"
        Me.LabelSalaryOn.Size = New System.Drawing.Size(48, 13)
        Me.LabelSalaryOn.TabIndex = 10
        Me.LabelSalaryOn.Text = "Entry On"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox1.Location = New System.Drawing.Point(385, 85)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(399, 231)
        Me.PictureBox1.TabIndex = 66
        Me.PictureBox1.TabStop = False
        '
        'LabelEmployee
        '
        Me.LabelEmployee.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelEmployee.AutoSize = True
        Me.LabelEmployee.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelEmployee.Location = New System.Drawing.Point(399, 238)
        Me.LabelEmployee.Name = "LabelEmployee"
        Me.LabelEmployee.Size = New System.Drawing.Size(53, 13)
        Me.LabelEmployee.TabIndex = 69
        Me.LabelEmployee.Text = "Employee"
        '
        'ComboBoxEmployee
        '
        Me.ComboBoxEmployee.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxEmployee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxEmployee.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxEmployee.Location = New System.Drawing.Point(486, 235)
        Me.ComboBoxEmployee.Name = "ComboBoxEmployee"
        Me.ComboBoxEmployee.Size = New System.Drawing.Size(253, 21)
        Me.ComboBoxEmployee.Sorted = True
        Me.ComboBoxEmployee.TabIndex = 68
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
        'LabelRosterDate
        '
        Me.LabelRosterDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelRosterDate.AutoSize = True
        Me.LabelRosterDate.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelRosterDate.Location = New System.Drawing.Point(399, 265)
        Me.LabelRosterDate.Name = "LabelRosterDate"
        Me.LabelRosterDate.Size = New System.Drawing.Size(64, 13)
        Me.LabelRosterDate.TabIndex = 72
        Me.LabelRosterDate.Text = "Roster Date"
        '
        'ComboBoxRosterDate
        '
        Me.ComboBoxRosterDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxRosterDate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxRosterDate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxRosterDate.Location = New System.Drawing.Point(486, 262)
        Me.ComboBoxRosterDate.Name = "ComboBoxRosterDate"
        Me.ComboBoxRosterDate.Size = New System.Drawing.Size(253, 21)
        Me.ComboBoxRosterDate.Sorted = True
        Me.ComboBoxRosterDate.TabIndex = 71
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.AliceBlue
        Me.Label1.Location = New System.Drawing.Point(399, 209)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Department"
        '
        'ComboBoxDepartment
        '
        Me.ComboBoxDepartment.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBoxDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepartment.Location = New System.Drawing.Point(486, 206)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.ComboBoxDepartment.Size = New System.Drawing.Size(253, 21)
        Me.ComboBoxDepartment.Sorted = True
        Me.ComboBoxDepartment.TabIndex = 73
        '
        'FilterOfficeManagement
        '
        Me.AcceptButton = Me.ButtonShowReport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(897, 486)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxDepartment)
        Me.Controls.Add(Me.LabelRosterDate)
        Me.Controls.Add(Me.ComboBoxRosterDate)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LabelEmployee)
        Me.Controls.Add(Me.ComboBoxEmployee)
        Me.Controls.Add(Me.LabelSalaryOn)
        Me.Controls.Add(Me.ComboBoxSalaryOn)
        Me.Controls.Add(Me.DateTimePickerTimeTo)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.ButtonShowReport)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "FilterOfficeManagement"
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
    Friend WithEvents ComboBoxSalaryOn As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSalaryOn As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelEmployee As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ReportName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReportOrder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelRosterDate As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRosterDate As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDepartment As System.Windows.Forms.ComboBox
End Class
