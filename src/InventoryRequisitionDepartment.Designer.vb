<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryRequisitionDepartment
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
        Me.LabelDepartment = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.LabelRequisitionNumber = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionNumber = New System.Windows.Forms.TextBox()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.LabelRequisitionDate = New System.Windows.Forms.Label()
        Me.DateTimePickerRequisitionDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelRequisitionStatus = New System.Windows.Forms.Label()
        Me.ComboBoxRequisitionStatus = New System.Windows.Forms.ComboBox()
        Me.LabelPreparedBy = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionPreparedBy = New System.Windows.Forms.TextBox()
        Me.TextBoxRequisitionPreparedByDesignation = New System.Windows.Forms.TextBox()
        Me.LabelCheckedBy = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionCheckedBy = New System.Windows.Forms.TextBox()
        Me.TextBoxRequisitionCheckedByDesignation = New System.Windows.Forms.TextBox()
        Me.LabelApprovedBy = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionApprovedBy = New System.Windows.Forms.TextBox()
        Me.TextBoxRequisitionApprovedByDesignation = New System.Windows.Forms.TextBox()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionNote = New System.Windows.Forms.TextBox()
        Me.InventoryCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrderQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelDepartment
        '
        Me.LabelDepartment.AutoSize = True
        Me.LabelDepartment.Location = New System.Drawing.Point(12, 15)
        Me.LabelDepartment.Name = "LabelDepartment"
        Me.LabelDepartment.Text = "Department"
        '
        'ComboBoxDepartment
        '
        Me.ComboBoxDepartment.Location = New System.Drawing.Point(90, 12)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.ComboBoxDepartment.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxDepartment.TabIndex = 0
        '
        'LabelRequisitionNumber
        '
        Me.LabelRequisitionNumber.AutoSize = True
        Me.LabelRequisitionNumber.Location = New System.Drawing.Point(210, 15)
        Me.LabelRequisitionNumber.Name = "LabelRequisitionNumber"
        Me.LabelRequisitionNumber.Text = "Requisition No"
        '
        'TextBoxRequisitionNumber
        '
        Me.TextBoxRequisitionNumber.Location = New System.Drawing.Point(295, 12)
        Me.TextBoxRequisitionNumber.Name = "TextBoxRequisitionNumber"
        Me.TextBoxRequisitionNumber.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxRequisitionNumber.TabIndex = 1
        Me.TextBoxRequisitionNumber.ReadOnly = True
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Location = New System.Drawing.Point(410, 10)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(75, 24)
        Me.ButtonSearch.TabIndex = 2
        Me.ButtonSearch.Text = "S&earch"
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'LabelRequisitionDate
        '
        Me.LabelRequisitionDate.AutoSize = True
        Me.LabelRequisitionDate.Location = New System.Drawing.Point(495, 15)
        Me.LabelRequisitionDate.Name = "LabelRequisitionDate"
        Me.LabelRequisitionDate.Text = "Date"
        '
        'DateTimePickerRequisitionDate
        '
        Me.DateTimePickerRequisitionDate.Location = New System.Drawing.Point(530, 12)
        Me.DateTimePickerRequisitionDate.Name = "DateTimePickerRequisitionDate"
        Me.DateTimePickerRequisitionDate.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePickerRequisitionDate.TabIndex = 3
        Me.DateTimePickerRequisitionDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'LabelRequisitionStatus
        '
        Me.LabelRequisitionStatus.AutoSize = True
        Me.LabelRequisitionStatus.Location = New System.Drawing.Point(640, 15)
        Me.LabelRequisitionStatus.Name = "LabelRequisitionStatus"
        Me.LabelRequisitionStatus.Text = "Status"
        '
        'ComboBoxRequisitionStatus
        '
        Me.ComboBoxRequisitionStatus.Location = New System.Drawing.Point(685, 12)
        Me.ComboBoxRequisitionStatus.Name = "ComboBoxRequisitionStatus"
        Me.ComboBoxRequisitionStatus.Size = New System.Drawing.Size(103, 21)
        Me.ComboBoxRequisitionStatus.TabIndex = 4
        Me.ComboBoxRequisitionStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRequisitionStatus.Enabled = False
        Me.ComboBoxRequisitionStatus.Items.AddRange(New Object() {"Approved", "Canceld", "Not Approved", "Pending"})
        Me.ComboBoxRequisitionStatus.SelectedIndex = 3
        '
        'LabelPreparedBy
        '
        Me.LabelPreparedBy.AutoSize = True
        Me.LabelPreparedBy.Location = New System.Drawing.Point(12, 43)
        Me.LabelPreparedBy.Name = "LabelPreparedBy"
        Me.LabelPreparedBy.Text = "Prepared By"
        '
        'TextBoxRequisitionPreparedBy
        '
        Me.TextBoxRequisitionPreparedBy.Location = New System.Drawing.Point(90, 40)
        Me.TextBoxRequisitionPreparedBy.Name = "TextBoxRequisitionPreparedBy"
        Me.TextBoxRequisitionPreparedBy.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxRequisitionPreparedBy.TabIndex = 5
        Me.TextBoxRequisitionPreparedBy.ReadOnly = True
        '
        'TextBoxRequisitionPreparedByDesignation
        '
        Me.TextBoxRequisitionPreparedByDesignation.Location = New System.Drawing.Point(395, 40)
        Me.TextBoxRequisitionPreparedByDesignation.Name = "TextBoxRequisitionPreparedByDesignation"
        Me.TextBoxRequisitionPreparedByDesignation.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxRequisitionPreparedByDesignation.TabIndex = 6
        Me.TextBoxRequisitionPreparedByDesignation.ReadOnly = True
        '
        'LabelCheckedBy
        '
        Me.LabelCheckedBy.AutoSize = True
        Me.LabelCheckedBy.Location = New System.Drawing.Point(12, 69)
        Me.LabelCheckedBy.Name = "LabelCheckedBy"
        Me.LabelCheckedBy.Text = "Checked By"
        '
        'TextBoxRequisitionCheckedBy
        '
        Me.TextBoxRequisitionCheckedBy.Location = New System.Drawing.Point(90, 66)
        Me.TextBoxRequisitionCheckedBy.Name = "TextBoxRequisitionCheckedBy"
        Me.TextBoxRequisitionCheckedBy.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxRequisitionCheckedBy.TabIndex = 7
        Me.TextBoxRequisitionCheckedBy.ReadOnly = True
        '
        'TextBoxRequisitionCheckedByDesignation
        '
        Me.TextBoxRequisitionCheckedByDesignation.Location = New System.Drawing.Point(395, 66)
        Me.TextBoxRequisitionCheckedByDesignation.Name = "TextBoxRequisitionCheckedByDesignation"
        Me.TextBoxRequisitionCheckedByDesignation.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxRequisitionCheckedByDesignation.TabIndex = 8
        Me.TextBoxRequisitionCheckedByDesignation.ReadOnly = True
        '
        'LabelApprovedBy
        '
        Me.LabelApprovedBy.AutoSize = True
        Me.LabelApprovedBy.Location = New System.Drawing.Point(12, 95)
        Me.LabelApprovedBy.Name = "LabelApprovedBy"
        Me.LabelApprovedBy.Text = "Approved By"
        '
        'TextBoxRequisitionApprovedBy
        '
        Me.TextBoxRequisitionApprovedBy.Location = New System.Drawing.Point(90, 92)
        Me.TextBoxRequisitionApprovedBy.Name = "TextBoxRequisitionApprovedBy"
        Me.TextBoxRequisitionApprovedBy.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxRequisitionApprovedBy.TabIndex = 9
        Me.TextBoxRequisitionApprovedBy.ReadOnly = True
        '
        'TextBoxRequisitionApprovedByDesignation
        '
        Me.TextBoxRequisitionApprovedByDesignation.Location = New System.Drawing.Point(395, 92)
        Me.TextBoxRequisitionApprovedByDesignation.Name = "TextBoxRequisitionApprovedByDesignation"
        Me.TextBoxRequisitionApprovedByDesignation.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxRequisitionApprovedByDesignation.TabIndex = 10
        Me.TextBoxRequisitionApprovedByDesignation.ReadOnly = True
        '
        'LabelNote
        '
        Me.LabelNote.AutoSize = True
        Me.LabelNote.Location = New System.Drawing.Point(12, 121)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Text = "Note"
        '
        'TextBoxRequisitionNote
        '
        Me.TextBoxRequisitionNote.Location = New System.Drawing.Point(90, 118)
        Me.TextBoxRequisitionNote.Name = "TextBoxRequisitionNote"
        Me.TextBoxRequisitionNote.Size = New System.Drawing.Size(698, 20)
        Me.TextBoxRequisitionNote.TabIndex = 11
        '
        'InventoryCode
        '
        Me.InventoryCode.HeaderText = "Product Code"
        Me.InventoryCode.Name = "InventoryCode"
        Me.InventoryCode.Width = 120
        '
        'ItemName
        '
        Me.ItemName.HeaderText = "Product Name"
        Me.ItemName.Name = "ItemName"
        Me.ItemName.Width = 300
        '
        'OrderQuantity
        '
        Me.OrderQuantity.HeaderText = "Quantity"
        Me.OrderQuantity.Name = "OrderQuantity"
        '
        'DataGridView1
        '
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InventoryCode, Me.ItemName, Me.OrderQuantity})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 146)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(776, 264)
        Me.DataGridView1.TabIndex = 12
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(551, 420)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(75, 28)
        Me.ButtonClear.TabIndex = 13
        Me.ButtonClear.Text = "&Clear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        Me.ButtonClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Location = New System.Drawing.Point(632, 420)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(75, 28)
        Me.ButtonUpdate.TabIndex = 14
        Me.ButtonUpdate.Text = "&Update"
        Me.ButtonUpdate.UseVisualStyleBackColor = True
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(713, 420)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 28)
        Me.ButtonSave.TabIndex = 15
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'InventoryRequisitionDepartment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 460)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxRequisitionNote)
        Me.Controls.Add(Me.LabelNote)
        Me.Controls.Add(Me.TextBoxRequisitionApprovedByDesignation)
        Me.Controls.Add(Me.TextBoxRequisitionApprovedBy)
        Me.Controls.Add(Me.LabelApprovedBy)
        Me.Controls.Add(Me.TextBoxRequisitionCheckedByDesignation)
        Me.Controls.Add(Me.TextBoxRequisitionCheckedBy)
        Me.Controls.Add(Me.LabelCheckedBy)
        Me.Controls.Add(Me.TextBoxRequisitionPreparedByDesignation)
        Me.Controls.Add(Me.TextBoxRequisitionPreparedBy)
        Me.Controls.Add(Me.LabelPreparedBy)
        Me.Controls.Add(Me.ComboBoxRequisitionStatus)
        Me.Controls.Add(Me.LabelRequisitionStatus)
        Me.Controls.Add(Me.DateTimePickerRequisitionDate)
        Me.Controls.Add(Me.LabelRequisitionDate)
        Me.Controls.Add(Me.ButtonSearch)
        Me.Controls.Add(Me.TextBoxRequisitionNumber)
        Me.Controls.Add(Me.LabelRequisitionNumber)
        Me.Controls.Add(Me.ComboBoxDepartment)
        Me.Controls.Add(Me.LabelDepartment)
        Me.Name = "InventoryRequisitionDepartment"
        Me.Text = "Department Requisition"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelDepartment As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRequisitionNumber As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionNumber As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents LabelRequisitionDate As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerRequisitionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelRequisitionStatus As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRequisitionStatus As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPreparedBy As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionPreparedBy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRequisitionPreparedByDesignation As System.Windows.Forms.TextBox
    Friend WithEvents LabelCheckedBy As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionCheckedBy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRequisitionCheckedByDesignation As System.Windows.Forms.TextBox
    Friend WithEvents LabelApprovedBy As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRequisitionApprovedByDesignation As System.Windows.Forms.TextBox
    Friend WithEvents LabelNote As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionNote As System.Windows.Forms.TextBox
    Friend WithEvents InventoryCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItemName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrderQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
End Class
