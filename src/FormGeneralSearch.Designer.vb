<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGeneralSearch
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
        Me.LabelSearch = New System.Windows.Forms.Label()
        Me.TextBoxSearch = New System.Windows.Forms.TextBox()
        Me.LabelFrom = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelTo = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelNoofColumns = New System.Windows.Forms.Label()
        Me.ComboBoxNoofColumns = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonSelect = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelSearch
        '
        Me.LabelSearch.AutoSize = True
        Me.LabelSearch.Location = New System.Drawing.Point(12, 15)
        Me.LabelSearch.Name = "LabelSearch"
        Me.LabelSearch.Text = "Search"
        '
        'TextBoxSearch
        '
        Me.TextBoxSearch.Location = New System.Drawing.Point(60, 12)
        Me.TextBoxSearch.Name = "TextBoxSearch"
        Me.TextBoxSearch.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxSearch.TabIndex = 0
        '
        'LabelFrom
        '
        Me.LabelFrom.AutoSize = True
        Me.LabelFrom.Location = New System.Drawing.Point(270, 15)
        Me.LabelFrom.Name = "LabelFrom"
        Me.LabelFrom.Text = "From"
        '
        'DTPFrom
        '
        Me.DTPFrom.Location = New System.Drawing.Point(305, 12)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(95, 20)
        Me.DTPFrom.TabIndex = 1
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'LabelTo
        '
        Me.LabelTo.AutoSize = True
        Me.LabelTo.Location = New System.Drawing.Point(405, 15)
        Me.LabelTo.Name = "LabelTo"
        Me.LabelTo.Text = "To"
        '
        'DTPTo
        '
        Me.DTPTo.Location = New System.Drawing.Point(425, 12)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(95, 20)
        Me.DTPTo.TabIndex = 2
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'LabelNoofColumns
        '
        Me.LabelNoofColumns.AutoSize = True
        Me.LabelNoofColumns.Location = New System.Drawing.Point(530, 15)
        Me.LabelNoofColumns.Name = "LabelNoofColumns"
        Me.LabelNoofColumns.Text = "No of Columns"
        '
        'ComboBoxNoofColumns
        '
        Me.ComboBoxNoofColumns.Location = New System.Drawing.Point(610, 12)
        Me.ComboBoxNoofColumns.Name = "ComboBoxNoofColumns"
        Me.ComboBoxNoofColumns.Size = New System.Drawing.Size(50, 21)
        Me.ComboBoxNoofColumns.TabIndex = 3
        Me.ComboBoxNoofColumns.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(12, 40)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(776, 410)
        Me.DataGridView1.TabIndex = 4
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        '
        'ButtonSelect
        '
        Me.ButtonSelect.Location = New System.Drawing.Point(632, 460)
        Me.ButtonSelect.Name = "ButtonSelect"
        Me.ButtonSelect.Size = New System.Drawing.Size(75, 28)
        Me.ButtonSelect.TabIndex = 5
        Me.ButtonSelect.Text = "&Select"
        Me.ButtonSelect.UseVisualStyleBackColor = True
        Me.ButtonSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Location = New System.Drawing.Point(713, 460)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 28)
        Me.ButtonPrint.TabIndex = 6
        Me.ButtonPrint.Text = "&Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        Me.ButtonPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'PrintDocument1
        '
        '
        'FormGeneralSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonSelect)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ComboBoxNoofColumns)
        Me.Controls.Add(Me.LabelNoofColumns)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelFrom)
        Me.Controls.Add(Me.TextBoxSearch)
        Me.Controls.Add(Me.LabelSearch)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "FormGeneralSearch"
        Me.Text = "General Search"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelSearch As System.Windows.Forms.Label
    Friend WithEvents TextBoxSearch As System.Windows.Forms.TextBox
    Friend WithEvents LabelFrom As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelTo As System.Windows.Forms.Label
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelNoofColumns As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNoofColumns As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonSelect As System.Windows.Forms.Button
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
