<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchInvoice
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
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelInvoiceNumber = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPOSPrint = New System.Windows.Forms.CheckBox()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.Location = New System.Drawing.Point(12, 15)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Text = "From"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(50, 12)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerDateFrom.TabIndex = 0
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.Location = New System.Drawing.Point(155, 15)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Text = "To"
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(180, 12)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePickerDateTo.TabIndex = 1
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'LabelInvoiceNumber
        '
        Me.LabelInvoiceNumber.AutoSize = True
        Me.LabelInvoiceNumber.Location = New System.Drawing.Point(285, 15)
        Me.LabelInvoiceNumber.Name = "LabelInvoiceNumber"
        Me.LabelInvoiceNumber.Text = "Invoice Number"
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(370, 12)
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxInvoiceNumber.TabIndex = 2
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Location = New System.Drawing.Point(500, 10)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(75, 24)
        Me.ButtonSearch.TabIndex = 3
        Me.ButtonSearch.Text = "&Search"
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(12, 42)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(676, 360)
        Me.DataGridView1.TabIndex = 4
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        '
        'CheckBoxPadPrint
        '
        Me.CheckBoxPadPrint.Location = New System.Drawing.Point(12, 415)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Size = New System.Drawing.Size(75, 17)
        Me.CheckBoxPadPrint.TabIndex = 5
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.CheckBoxPadPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        'CheckBoxPOSPrint
        '
        Me.CheckBoxPOSPrint.Location = New System.Drawing.Point(100, 415)
        Me.CheckBoxPOSPrint.Name = "CheckBoxPOSPrint"
        Me.CheckBoxPOSPrint.Size = New System.Drawing.Size(75, 17)
        Me.CheckBoxPOSPrint.TabIndex = 6
        Me.CheckBoxPOSPrint.Text = "POS Print"
        Me.CheckBoxPOSPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Location = New System.Drawing.Point(613, 410)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 28)
        Me.ButtonPrint.TabIndex = 7
        Me.ButtonPrint.Text = "&Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        Me.ButtonPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'SearchInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 450)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.CheckBoxPOSPrint)
        Me.Controls.Add(Me.CheckBoxPadPrint)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonSearch)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.LabelInvoiceNumber)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Name = "SearchInvoice"
        Me.Text = "Duplicate Invoice"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelDateFrom As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDateTo As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerDateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents TextBoxInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBoxPadPrint As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPOSPrint As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
End Class
