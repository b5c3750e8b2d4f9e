<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryHotItems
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
        Me.PanelTools = New System.Windows.Forms.Panel()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'PanelTools
        '
        Me.PanelTools.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTools.AutoScroll = True
        Me.PanelTools.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelTools.Location = New System.Drawing.Point(2, 64)
        Me.PanelTools.Name = "PanelTools"
        Me.PanelTools.Size = New System.Drawing.Size(276, 380)
        Me.PanelTools.TabIndex = 0
        '
        'cboCategory
        '
        Me.cboCategory.AccessibleDescription = ""
        Me.cboCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboCategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCategory.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(61, 32)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(214, 23)
        Me.cboCategory.Sorted = True
        Me.cboCategory.TabIndex = 2
        '
        'TextBoxItemCode
        '
        Me.TextBoxItemCode.AcceptsReturn = True
        Me.TextBoxItemCode.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemCode.Location = New System.Drawing.Point(61, 3)
        Me.TextBoxItemCode.MaxLength = 100
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.TextBoxItemCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCode.Size = New System.Drawing.Size(139, 24)
        Me.TextBoxItemCode.TabIndex = 0
        Me.TextBoxItemCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(1, 8)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(40, 13)
        Me.LabelItem.TabIndex = 682
        Me.LabelItem.Text = "Code:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(1, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 683
        Me.Label1.Text = "Category:"
        '
        'ButtonAdd
        '
        Me.ButtonAdd.Location = New System.Drawing.Point(202, 2)
        Me.ButtonAdd.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.Size = New System.Drawing.Size(50, 26)
        Me.ButtonAdd.TabIndex = 1
        Me.ButtonAdd.Text = "&Add"
        Me.ButtonAdd.UseVisualStyleBackColor = True
        '
        'InventoryHotItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(279, 446)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.PanelTools)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelItem)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "InventoryHotItems"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Hot Items"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelTools As System.Windows.Forms.Panel
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxItemCode As System.Windows.Forms.TextBox
    Friend WithEvents LabelItem As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
End Class
