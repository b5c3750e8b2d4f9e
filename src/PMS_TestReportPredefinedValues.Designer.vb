<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_TestReportPredefinedValues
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
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.LabelPredefinedField = New System.Windows.Forms.Label()
        Me.Title = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PredefinedValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.RichTextBoxValue = New System.Windows.Forms.RichTextBox()
        Me.GroupBoxSign = New System.Windows.Forms.GroupBox()
        Me.CheckBoxSign = New System.Windows.Forms.CheckBox()
        Me.TextBoxSign = New System.Windows.Forms.TextBox()
        Me.ButtonSelectionDone = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSign.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Location = New System.Drawing.Point(12, 9)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Text = "Title"
        Me.LabelTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        '
        'LabelPredefinedField
        '
        Me.LabelPredefinedField.AutoSize = True
        Me.LabelPredefinedField.Location = New System.Drawing.Point(12, 38)
        Me.LabelPredefinedField.Name = "LabelPredefinedField"
        Me.LabelPredefinedField.Text = "Field"
        '
        'Title
        '
        Me.Title.HeaderText = "Title"
        Me.Title.Name = "Title"
        Me.Title.Width = 200
        Me.Title.ReadOnly = True
        '
        'ItemSelect
        '
        Me.ItemSelect.HeaderText = "Select"
        Me.ItemSelect.Name = "ItemSelect"
        Me.ItemSelect.Width = 50
        '
        'PredefinedValue
        '
        Me.PredefinedValue.HeaderText = "Value"
        Me.PredefinedValue.Name = "PredefinedValue"
        Me.PredefinedValue.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemSelect, Me.Title, Me.PredefinedValue})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 60)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(300, 388)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        '
        'RichTextBoxValue
        '
        Me.RichTextBoxValue.Location = New System.Drawing.Point(320, 60)
        Me.RichTextBoxValue.Name = "RichTextBoxValue"
        Me.RichTextBoxValue.Size = New System.Drawing.Size(368, 388)
        Me.RichTextBoxValue.TabIndex = 1
        Me.RichTextBoxValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxValue.ReadOnly = True
        '
        'GroupBoxSign
        '
        Me.GroupBoxSign.Controls.Add(Me.CheckBoxSign)
        Me.GroupBoxSign.Controls.Add(Me.TextBoxSign)
        Me.GroupBoxSign.Location = New System.Drawing.Point(12, 452)
        Me.GroupBoxSign.Name = "GroupBoxSign"
        Me.GroupBoxSign.Size = New System.Drawing.Size(500, 40)
        Me.GroupBoxSign.Text = "Sign"
        Me.GroupBoxSign.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        'CheckBoxSign
        '
        Me.CheckBoxSign.Location = New System.Drawing.Point(8, 15)
        Me.CheckBoxSign.Name = "CheckBoxSign"
        Me.CheckBoxSign.Size = New System.Drawing.Size(75, 17)
        Me.CheckBoxSign.TabIndex = 2
        Me.CheckBoxSign.Text = "Add Sign"
        '
        'TextBoxSign
        '
        Me.TextBoxSign.Location = New System.Drawing.Point(90, 13)
        Me.TextBoxSign.Name = "TextBoxSign"
        Me.TextBoxSign.Size = New System.Drawing.Size(400, 20)
        Me.TextBoxSign.TabIndex = 3
        '
        'ButtonSelectionDone
        '
        Me.ButtonSelectionDone.Location = New System.Drawing.Point(588, 460)
        Me.ButtonSelectionDone.Name = "ButtonSelectionDone"
        Me.ButtonSelectionDone.Size = New System.Drawing.Size(100, 28)
        Me.ButtonSelectionDone.TabIndex = 4
        Me.ButtonSelectionDone.Text = "Selection &Done"
        Me.ButtonSelectionDone.UseVisualStyleBackColor = True
        Me.ButtonSelectionDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'PMS_TestReportPredefinedValues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 500)
        Me.Controls.Add(Me.ButtonSelectionDone)
        Me.Controls.Add(Me.GroupBoxSign)
        Me.Controls.Add(Me.RichTextBoxValue)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LabelPredefinedField)
        Me.Controls.Add(Me.LabelTitle)
        Me.Name = "PMS_TestReportPredefinedValues"
        Me.Text = "Predefined Values"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSign.ResumeLayout(False)
        Me.GroupBoxSign.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelPredefinedField As System.Windows.Forms.Label
    Friend WithEvents Title As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PredefinedValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents RichTextBoxValue As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBoxSign As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxSign As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxSign As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSelectionDone As System.Windows.Forms.Button
End Class
