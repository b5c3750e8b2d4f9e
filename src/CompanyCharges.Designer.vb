<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompanyCharges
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
        Me.TextBoxChargeHead = New System.Windows.Forms.TextBox()
        Me.LabelChargeHead = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ChargeHead = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargeStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxChargeAmount = New System.Windows.Forms.TextBox()
        Me.LabelAmount = New System.Windows.Forms.Label()
        Me.LabelGroup = New System.Windows.Forms.Label()
        Me.TextBoxChargeGroup = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelList = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.CheckBoxChargeStatus = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxChargeHead
        '
        Me.TextBoxChargeHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChargeHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxChargeHead.Location = New System.Drawing.Point(112, 28)
        Me.TextBoxChargeHead.MaxLength = 100
        Me.TextBoxChargeHead.Name = "TextBoxChargeHead"
        Me.TextBoxChargeHead.Size = New System.Drawing.Size(327, 23)
        Me.TextBoxChargeHead.TabIndex = 0
        '
        'LabelChargeHead
        '
        Me.LabelChargeHead.AutoSize = True
        Me.LabelChargeHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChargeHead.Location = New System.Drawing.Point(9, 32)
        Me.LabelChargeHead.Name = "LabelChargeHead"
        Me.LabelChargeHead.Size = New System.Drawing.Size(92, 17)
        Me.LabelChargeHead.TabIndex = 21
        Me.LabelChargeHead.Text = "Charge Head"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(474, 496)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 31)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "&Save"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ChargeHead, Me.ChargeGroup, Me.ChargeAmount, Me.ChargeStatus})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(563, 61)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(407, 467)
        Me.DataGridView1.TabIndex = 15
        '
        'ChargeHead
        '
        Me.ChargeHead.HeaderText = "Charge Head"
        Me.ChargeHead.Name = "ChargeHead"
        Me.ChargeHead.ReadOnly = True
        '
        'ChargeGroup
        '
        Me.ChargeGroup.HeaderText = "Charge Group"
        Me.ChargeGroup.Name = "ChargeGroup"
        Me.ChargeGroup.ReadOnly = True
        '
        'ChargeAmount
        '
        Me.ChargeAmount.HeaderText = "Amount"
        Me.ChargeAmount.Name = "ChargeAmount"
        Me.ChargeAmount.ReadOnly = True
        '
        'ChargeStatus
        '
        Me.ChargeStatus.HeaderText = "Status"
        Me.ChargeStatus.Name = "ChargeStatus"
        Me.ChargeStatus.ReadOnly = True
        '
        'TextBoxChargeAmount
        '
        Me.TextBoxChargeAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChargeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxChargeAmount.Location = New System.Drawing.Point(112, 86)
        Me.TextBoxChargeAmount.MaxLength = 100
        Me.TextBoxChargeAmount.Name = "TextBoxChargeAmount"
        Me.TextBoxChargeAmount.Size = New System.Drawing.Size(105, 23)
        Me.TextBoxChargeAmount.TabIndex = 2
        '
        'LabelAmount
        '
        Me.LabelAmount.AutoSize = True
        Me.LabelAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAmount.Location = New System.Drawing.Point(9, 88)
        Me.LabelAmount.Name = "LabelAmount"
        Me.LabelAmount.Size = New System.Drawing.Size(56, 17)
        Me.LabelAmount.TabIndex = 58
        Me.LabelAmount.Text = "Amount"
        '
        'LabelGroup
        '
        Me.LabelGroup.AutoSize = True
        Me.LabelGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGroup.Location = New System.Drawing.Point(9, 61)
        Me.LabelGroup.Name = "LabelGroup"
        Me.LabelGroup.Size = New System.Drawing.Size(48, 17)
        Me.LabelGroup.TabIndex = 60
        Me.LabelGroup.Text = "Group"
        '
        'TextBoxChargeGroup
        '
        Me.TextBoxChargeGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChargeGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxChargeGroup.Location = New System.Drawing.Point(112, 57)
        Me.TextBoxChargeGroup.MaxLength = 100
        Me.TextBoxChargeGroup.Name = "TextBoxChargeGroup"
        Me.TextBoxChargeGroup.Size = New System.Drawing.Size(327, 23)
        Me.TextBoxChargeGroup.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label15.Location = New System.Drawing.Point(555, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(3, 538)
        Me.Label15.TabIndex = 62
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(1, 485)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(554, 3)
        Me.Label14.TabIndex = 61
        '
        'LabelList
        '
        Me.LabelList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelList.ForeColor = System.Drawing.Color.Black
        Me.LabelList.Location = New System.Drawing.Point(563, 26)
        Me.LabelList.Name = "LabelList"
        Me.LabelList.Size = New System.Drawing.Size(127, 24)
        Me.LabelList.TabIndex = 248
        Me.LabelList.Text = "Charges"
        Me.LabelList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(702, 12)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(267, 43)
        Me.GroupBoxSearch.TabIndex = 247
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(6, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(255, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'CheckBoxChargeStatus
        '
        Me.CheckBoxChargeStatus.AutoSize = True
        Me.CheckBoxChargeStatus.Checked = True
        Me.CheckBoxChargeStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxChargeStatus.Location = New System.Drawing.Point(380, 137)
        Me.CheckBoxChargeStatus.Name = "CheckBoxChargeStatus"
        Me.CheckBoxChargeStatus.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxChargeStatus.TabIndex = 249
        Me.CheckBoxChargeStatus.Text = "Active"
        Me.CheckBoxChargeStatus.UseVisualStyleBackColor = True
        '
        'CompanyCharges
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(977, 536)
        Me.Controls.Add(Me.CheckBoxChargeStatus)
        Me.Controls.Add(Me.LabelList)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LabelGroup)
        Me.Controls.Add(Me.TextBoxChargeGroup)
        Me.Controls.Add(Me.LabelAmount)
        Me.Controls.Add(Me.TextBoxChargeAmount)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.LabelChargeHead)
        Me.Controls.Add(Me.TextBoxChargeHead)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CompanyCharges"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Charges"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxChargeHead As System.Windows.Forms.TextBox
    Friend WithEvents LabelChargeHead As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBoxChargeAmount As System.Windows.Forms.TextBox
    Friend WithEvents LabelAmount As System.Windows.Forms.Label
    Friend WithEvents LabelGroup As System.Windows.Forms.Label
    Friend WithEvents TextBoxChargeGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LabelList As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents ChargeHead As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChargeGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChargeAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChargeStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxChargeStatus As System.Windows.Forms.CheckBox
End Class
