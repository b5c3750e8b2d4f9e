<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchFormDateWise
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
        Me.DataGridViewSearchItems = New System.Windows.Forms.DataGridView()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ButtonOkay = New System.Windows.Forms.Button()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        CType(Me.DataGridViewSearchItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewSearchItems
        '
        Me.DataGridViewSearchItems.AllowUserToAddRows = False
        Me.DataGridViewSearchItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridViewSearchItems.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridViewSearchItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewSearchItems.Location = New System.Drawing.Point(1, 123)
        Me.DataGridViewSearchItems.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DataGridViewSearchItems.Name = "DataGridViewSearchItems"
        Me.DataGridViewSearchItems.Size = New System.Drawing.Size(933, 569)
        Me.DataGridViewSearchItems.TabIndex = 204
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(3, 78)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(932, 2)
        Me.Label16.TabIndex = 203
        '
        'ButtonShow
        '
        Me.ButtonShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(803, 86)
        Me.ButtonShow.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(132, 30)
        Me.ButtonShow.TabIndex = 202
        Me.ButtonShow.Text = "&Show"
        '
        'DateTimePickerTimeTo
        '
        Me.DateTimePickerTimeTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerTimeTo.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeTo.Location = New System.Drawing.Point(568, 44)
        Me.DateTimePickerTimeTo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.Size = New System.Drawing.Size(160, 22)
        Me.DateTimePickerTimeTo.TabIndex = 201
        '
        'DateTimePickerTimeFrom
        '
        Me.DateTimePickerTimeFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerTimeFrom.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeFrom.Location = New System.Drawing.Point(568, 12)
        Me.DateTimePickerTimeFrom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.DateTimePickerTimeFrom.Size = New System.Drawing.Size(160, 22)
        Me.DateTimePickerTimeFrom.TabIndex = 200
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(260, 44)
        Me.DateTimePickerDateTo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(305, 22)
        Me.DateTimePickerDateTo.TabIndex = 199
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(177, 49)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 17)
        Me.Label13.TabIndex = 198
        Me.Label13.Text = "Date To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(260, 12)
        Me.DateTimePickerDateFrom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(305, 22)
        Me.DateTimePickerDateFrom.TabIndex = 197
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(177, 20)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 17)
        Me.Label15.TabIndex = 196
        Me.Label15.Text = "Date From"
        '
        'ButtonOkay
        '
        Me.ButtonOkay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOkay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonOkay.Location = New System.Drawing.Point(803, 699)
        Me.ButtonOkay.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonOkay.Name = "ButtonOkay"
        Me.ButtonOkay.Size = New System.Drawing.Size(132, 30)
        Me.ButtonOkay.TabIndex = 205
        Me.ButtonOkay.Text = "&Select"
        '
        'LabelSupplier
        '
        Me.LabelSupplier.AutoSize = True
        Me.LabelSupplier.Location = New System.Drawing.Point(0, 0)
        Me.LabelSupplier.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.Size = New System.Drawing.Size(58, 17)
        Me.LabelSupplier.TabIndex = 206
        Me.LabelSupplier.Text = "supplier"
        Me.LabelSupplier.Visible = False
        '
        'SearchFormDateWise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 759)
        Me.Controls.Add(Me.LabelSupplier)
        Me.Controls.Add(Me.ButtonOkay)
        Me.Controls.Add(Me.DataGridViewSearchItems)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DateTimePickerTimeTo)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.Label15)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "SearchFormDateWise"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SearchForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridViewSearchItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridViewSearchItems As DataGridView
    Friend WithEvents Label16 As Label
    Friend WithEvents ButtonShow As Button
    Friend WithEvents DateTimePickerTimeTo As DateTimePicker
    Friend WithEvents DateTimePickerTimeFrom As DateTimePicker
    Friend WithEvents DateTimePickerDateTo As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents DateTimePickerDateFrom As DateTimePicker
    Friend WithEvents Label15 As Label
    Friend WithEvents ButtonOkay As Button
    Friend WithEvents LabelSupplier As Label
End Class
