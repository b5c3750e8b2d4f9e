<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePassword
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components) Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LabelUserName As System.Windows.Forms.Label
    Friend WithEvents LabelUserType As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents LabelNewPassword As System.Windows.Forms.Label
    Friend WithEvents LabelConfirmPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents LabelMaxDiscount As System.Windows.Forms.Label
    Friend WithEvents TextBoxMaxDiscountPercent As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LabelOldPassword As Label
    Friend WithEvents TextBoxOldPassword As TextBox
    Friend WithEvents cboUserType As ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangePassword))
        Me.LabelUserName = New System.Windows.Forms.Label()
        Me.LabelUserType = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.LabelNewPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.LabelConfirmPassword = New System.Windows.Forms.Label()
        Me.txtConfirmPassword = New System.Windows.Forms.TextBox()
        Me.cboUserType = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.LabelMaxDiscount = New System.Windows.Forms.Label()
        Me.TextBoxMaxDiscountPercent = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelOldPassword = New System.Windows.Forms.Label()
        Me.TextBoxOldPassword = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelUserName
        '
        Me.LabelUserName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelUserName.AutoSize = True
        Me.LabelUserName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelUserName.Location = New System.Drawing.Point(162, 174)
        Me.LabelUserName.Name = "LabelUserName"
        Me.LabelUserName.Size = New System.Drawing.Size(60, 13)
        Me.LabelUserName.TabIndex = 11
        Me.LabelUserName.Text = "User Name"
        '
        'LabelUserType
        '
        Me.LabelUserType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelUserType.AutoSize = True
        Me.LabelUserType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelUserType.Location = New System.Drawing.Point(162, 196)
        Me.LabelUserType.Name = "LabelUserType"
        Me.LabelUserType.Size = New System.Drawing.Size(56, 13)
        Me.LabelUserType.TabIndex = 10
        Me.LabelUserType.Text = "User Type"
        '
        'txtUserName
        '
        Me.txtUserName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtUserName.BackColor = System.Drawing.SystemColors.Info
        Me.txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserName.Enabled = False
        Me.txtUserName.Location = New System.Drawing.Point(277, 169)
        Me.txtUserName.MaxLength = 50
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(244, 20)
        Me.txtUserName.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSave.Location = New System.Drawing.Point(447, 294)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 24)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'LabelNewPassword
        '
        Me.LabelNewPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelNewPassword.AutoSize = True
        Me.LabelNewPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNewPassword.Location = New System.Drawing.Point(162, 242)
        Me.LabelNewPassword.Name = "LabelNewPassword"
        Me.LabelNewPassword.Size = New System.Drawing.Size(78, 13)
        Me.LabelNewPassword.TabIndex = 13
        Me.LabelNewPassword.Text = "New Password"
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Info
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Location = New System.Drawing.Point(277, 238)
        Me.txtPassword.MaxLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(243, 20)
        Me.txtPassword.TabIndex = 2
        '
        'LabelConfirmPassword
        '
        Me.LabelConfirmPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelConfirmPassword.AutoSize = True
        Me.LabelConfirmPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelConfirmPassword.Location = New System.Drawing.Point(162, 265)
        Me.LabelConfirmPassword.Name = "LabelConfirmPassword"
        Me.LabelConfirmPassword.Size = New System.Drawing.Size(91, 13)
        Me.LabelConfirmPassword.TabIndex = 15
        Me.LabelConfirmPassword.Text = "Confirm Password"
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtConfirmPassword.BackColor = System.Drawing.SystemColors.Info
        Me.txtConfirmPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConfirmPassword.Location = New System.Drawing.Point(277, 259)
        Me.txtConfirmPassword.MaxLength = 50
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmPassword.Size = New System.Drawing.Size(243, 20)
        Me.txtConfirmPassword.TabIndex = 3
        '
        'cboUserType
        '
        Me.cboUserType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cboUserType.BackColor = System.Drawing.SystemColors.Info
        Me.cboUserType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserType.Enabled = False
        Me.cboUserType.Items.AddRange(New Object() {"Normal User", "Advance User", "Administrator"})
        Me.cboUserType.Location = New System.Drawing.Point(277, 192)
        Me.cboUserType.Name = "cboUserType"
        Me.cboUserType.Size = New System.Drawing.Size(164, 21)
        Me.cboUserType.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(161, 324)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(360, 18)
        Me.DataGridView1.TabIndex = 17
        Me.DataGridView1.Visible = False
        '
        'LabelMaxDiscount
        '
        Me.LabelMaxDiscount.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelMaxDiscount.AutoSize = True
        Me.LabelMaxDiscount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelMaxDiscount.Location = New System.Drawing.Point(162, 285)
        Me.LabelMaxDiscount.Name = "LabelMaxDiscount"
        Me.LabelMaxDiscount.Size = New System.Drawing.Size(72, 13)
        Me.LabelMaxDiscount.TabIndex = 19
        Me.LabelMaxDiscount.Text = "Max Discount"
        Me.LabelMaxDiscount.Visible = False
        '
        'TextBoxMaxDiscountPercent
        '
        Me.TextBoxMaxDiscountPercent.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBoxMaxDiscountPercent.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxMaxDiscountPercent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxMaxDiscountPercent.Location = New System.Drawing.Point(277, 281)
        Me.TextBoxMaxDiscountPercent.MaxLength = 50
        Me.TextBoxMaxDiscountPercent.Name = "TextBoxMaxDiscountPercent"
        Me.TextBoxMaxDiscountPercent.Size = New System.Drawing.Size(79, 20)
        Me.TextBoxMaxDiscountPercent.TabIndex = 4
        Me.TextBoxMaxDiscountPercent.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(362, 285)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "%"
        Me.Label7.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(137, 132)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(435, 224)
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'LabelOldPassword
        '
        Me.LabelOldPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelOldPassword.AutoSize = True
        Me.LabelOldPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelOldPassword.Location = New System.Drawing.Point(162, 219)
        Me.LabelOldPassword.Name = "LabelOldPassword"
        Me.LabelOldPassword.Size = New System.Drawing.Size(72, 13)
        Me.LabelOldPassword.TabIndex = 23
        Me.LabelOldPassword.Text = "Old Password"
        '
        'TextBoxOldPassword
        '
        Me.TextBoxOldPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBoxOldPassword.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxOldPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOldPassword.Location = New System.Drawing.Point(277, 214)
        Me.TextBoxOldPassword.MaxLength = 50
        Me.TextBoxOldPassword.Name = "TextBoxOldPassword"
        Me.TextBoxOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxOldPassword.Size = New System.Drawing.Size(243, 20)
        Me.TextBoxOldPassword.TabIndex = 22
        '
        'ChangePassword
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ClientSize = New System.Drawing.Size(716, 517)
        Me.Controls.Add(Me.LabelOldPassword)
        Me.Controls.Add(Me.TextBoxOldPassword)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LabelMaxDiscount)
        Me.Controls.Add(Me.TextBoxMaxDiscountPercent)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cboUserType)
        Me.Controls.Add(Me.LabelConfirmPassword)
        Me.Controls.Add(Me.txtConfirmPassword)
        Me.Controls.Add(Me.LabelNewPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.LabelUserName)
        Me.Controls.Add(Me.LabelUserType)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ChangePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Password"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
