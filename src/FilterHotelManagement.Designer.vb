<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FilterHotelManagement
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
        Me.ReportOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReportName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ReportTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.ButtonShowReport = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportOrder
        '
        Me.ReportOrder.HeaderText = "Order"
        Me.ReportOrder.Name = "ReportOrder"
        Me.ReportOrder.ReadOnly = True
        Me.ReportOrder.Visible = False
        '
        'ReportName
        '
        Me.ReportName.HeaderText = "ReportName"
        Me.ReportName.Name = "ReportName"
        Me.ReportName.ReadOnly = True
        Me.ReportName.Visible = False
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
        Me.DataGridView1.Location = New System.Drawing.Point(1, 1)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(300, 428)
        Me.DataGridView1.TabIndex = 82
        '
        'ReportTitle
        '
        Me.ReportTitle.HeaderText = "Reports"
        Me.ReportTitle.Name = "ReportTitle"
        Me.ReportTitle.ReadOnly = True
        Me.ReportTitle.Width = 280
        '
        'DateTimePickerTimeTo
        '
        Me.DateTimePickerTimeTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePickerTimeTo.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeTo.Location = New System.Drawing.Point(669, 184)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.ShowUpDown = True
        Me.DateTimePickerTimeTo.Size = New System.Drawing.Size(93, 20)
        Me.DateTimePickerTimeTo.TabIndex = 80
        '
        'DateTimePickerTimeFrom
        '
        Me.DateTimePickerTimeFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DateTimePickerTimeFrom.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(669, 158)
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.DateTimePickerTimeFrom.ShowUpDown = True
        Me.DateTimePickerTimeFrom.Size = New System.Drawing.Size(93, 20)
        Me.DateTimePickerTimeFrom.TabIndex = 79
        '
        'ButtonShowReport
        '
        Me.ButtonShowReport.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonShowReport.Location = New System.Drawing.Point(693, 352)
        Me.ButtonShowReport.Name = "ButtonShowReport"
        Me.ButtonShowReport.Size = New System.Drawing.Size(91, 23)
        Me.ButtonShowReport.TabIndex = 74
        Me.ButtonShowReport.Text = "Show Report"
        Me.ButtonShowReport.UseVisualStyleBackColor = True
        '
        'DTPTo
        '
        Me.DTPTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(509, 184)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(154, 20)
        Me.DTPTo.TabIndex = 70
        '
        'LabelDateTo
        '
        Me.LabelDateTo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateTo.Location = New System.Drawing.Point(399, 186)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(59, 17)
        Me.LabelDateTo.TabIndex = 71
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(509, 158)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(154, 20)
        Me.DTPFrom.TabIndex = 69
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.BackColor = System.Drawing.Color.AliceBlue
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateFrom.Location = New System.Drawing.Point(399, 160)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(74, 17)
        Me.LabelDateFrom.TabIndex = 68
        Me.LabelDateFrom.Text = "Date From"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox1.Location = New System.Drawing.Point(385, 115)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(399, 231)
        Me.PictureBox1.TabIndex = 81
        Me.PictureBox1.TabStop = False
        '
        'FilterHotelManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 486)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DateTimePickerTimeTo)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.ButtonShowReport)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "FilterHotelManagement"
        Me.Text = "FilterHotelManagement"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportOrder As DataGridViewTextBoxColumn
    Friend WithEvents ReportName As DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents ReportTitle As DataGridViewTextBoxColumn
    Friend WithEvents DateTimePickerTimeTo As DateTimePicker
    Friend WithEvents DateTimePickerTimeFrom As DateTimePicker
    Friend WithEvents ButtonShowReport As Button
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents LabelDateTo As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents LabelDateFrom As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
