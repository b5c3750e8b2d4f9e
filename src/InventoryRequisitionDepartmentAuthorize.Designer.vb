<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryRequisitionDepartmentAuthorize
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
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.LabelRequisitionAuthorize = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionAuthorizeBy = New System.Windows.Forms.TextBox()
        Me.TextBoxRequisitionAuthorizeByDesignation = New System.Windows.Forms.TextBox()
        Me.LabelAuthorizationApprove = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizationApproveBy = New System.Windows.Forms.TextBox()
        Me.TextBoxAuthorizationApproveByDesignation = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ButtonAuthorize = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ComboBoxDepartment.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxDepartment.TabIndex = 0
        '
        'ButtonShow
        '
        Me.ButtonShow.Location = New System.Drawing.Point(280, 10)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(75, 24)
        Me.ButtonShow.TabIndex = 1
        Me.ButtonShow.Text = "&Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'LabelRequisitionAuthorize
        '
        Me.LabelRequisitionAuthorize.AutoSize = True
        Me.LabelRequisitionAuthorize.Location = New System.Drawing.Point(12, 43)
        Me.LabelRequisitionAuthorize.Name = "LabelRequisitionAuthorize"
        Me.LabelRequisitionAuthorize.Text = "Authorized By"
        '
        'TextBoxRequisitionAuthorizeBy
        '
        Me.TextBoxRequisitionAuthorizeBy.Location = New System.Drawing.Point(90, 40)
        Me.TextBoxRequisitionAuthorizeBy.Name = "TextBoxRequisitionAuthorizeBy"
        Me.TextBoxRequisitionAuthorizeBy.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxRequisitionAuthorizeBy.TabIndex = 2
        Me.TextBoxRequisitionAuthorizeBy.ReadOnly = True
        '
        'TextBoxRequisitionAuthorizeByDesignation
        '
        Me.TextBoxRequisitionAuthorizeByDesignation.Location = New System.Drawing.Point(395, 40)
        Me.TextBoxRequisitionAuthorizeByDesignation.Name = "TextBoxRequisitionAuthorizeByDesignation"
        Me.TextBoxRequisitionAuthorizeByDesignation.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxRequisitionAuthorizeByDesignation.TabIndex = 3
        Me.TextBoxRequisitionAuthorizeByDesignation.ReadOnly = True
        '
        'LabelAuthorizationApprove
        '
        Me.LabelAuthorizationApprove.AutoSize = True
        Me.LabelAuthorizationApprove.Location = New System.Drawing.Point(12, 69)
        Me.LabelAuthorizationApprove.Name = "LabelAuthorizationApprove"
        Me.LabelAuthorizationApprove.Text = "Approved By"
        '
        'TextBoxAuthorizationApproveBy
        '
        Me.TextBoxAuthorizationApproveBy.Location = New System.Drawing.Point(90, 66)
        Me.TextBoxAuthorizationApproveBy.Name = "TextBoxAuthorizationApproveBy"
        Me.TextBoxAuthorizationApproveBy.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxAuthorizationApproveBy.TabIndex = 4
        Me.TextBoxAuthorizationApproveBy.ReadOnly = True
        '
        'TextBoxAuthorizationApproveByDesignation
        '
        Me.TextBoxAuthorizationApproveByDesignation.Location = New System.Drawing.Point(395, 66)
        Me.TextBoxAuthorizationApproveByDesignation.Name = "TextBoxAuthorizationApproveByDesignation"
        Me.TextBoxAuthorizationApproveByDesignation.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxAuthorizationApproveByDesignation.TabIndex = 5
        Me.TextBoxAuthorizationApproveByDesignation.ReadOnly = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(12, 96)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(776, 170)
        Me.DataGridView1.TabIndex = 6
        Me.DataGridView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        '
        'DataGridView2
        '
        Me.DataGridView2.Location = New System.Drawing.Point(12, 272)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(776, 138)
        Me.DataGridView2.TabIndex = 7
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        '
        'ButtonAuthorize
        '
        Me.ButtonAuthorize.Location = New System.Drawing.Point(713, 420)
        Me.ButtonAuthorize.Name = "ButtonAuthorize"
        Me.ButtonAuthorize.Size = New System.Drawing.Size(75, 28)
        Me.ButtonAuthorize.TabIndex = 8
        Me.ButtonAuthorize.Text = "&Authorize"
        Me.ButtonAuthorize.UseVisualStyleBackColor = True
        Me.ButtonAuthorize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'InventoryRequisitionDepartmentAuthorize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 460)
        Me.Controls.Add(Me.ButtonAuthorize)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxAuthorizationApproveByDesignation)
        Me.Controls.Add(Me.TextBoxAuthorizationApproveBy)
        Me.Controls.Add(Me.LabelAuthorizationApprove)
        Me.Controls.Add(Me.TextBoxRequisitionAuthorizeByDesignation)
        Me.Controls.Add(Me.TextBoxRequisitionAuthorizeBy)
        Me.Controls.Add(Me.LabelRequisitionAuthorize)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.ComboBoxDepartment)
        Me.Controls.Add(Me.LabelDepartment)
        Me.Name = "InventoryRequisitionDepartmentAuthorize"
        Me.Text = "Requisition Authorization"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelDepartment As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents LabelRequisitionAuthorize As System.Windows.Forms.Label
    Friend WithEvents TextBoxRequisitionAuthorizeBy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRequisitionAuthorizeByDesignation As System.Windows.Forms.TextBox
    Friend WithEvents LabelAuthorizationApprove As System.Windows.Forms.Label
    Friend WithEvents TextBoxAuthorizationApproveBy As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAuthorizationApproveByDesignation As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonAuthorize As System.Windows.Forms.Button
End Class
