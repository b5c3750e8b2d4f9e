<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DefaultSettingHotel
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
        Me.TextBoxUploadUserPassword = New System.Windows.Forms.TextBox()
        Me.TextBoxUploadUserName = New System.Windows.Forms.TextBox()
        Me.TextBoxUploadPortNo = New System.Windows.Forms.TextBox()
        Me.TextBoxServerName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.CheckBoxAutoUpdateERPSoftware = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'TextBoxUploadUserPassword
        '
        Me.TextBoxUploadUserPassword.Location = New System.Drawing.Point(206, 78)
        Me.TextBoxUploadUserPassword.Name = "TextBoxUploadUserPassword"
        Me.TextBoxUploadUserPassword.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxUploadUserPassword.TabIndex = 703
        Me.TextBoxUploadUserPassword.UseSystemPasswordChar = True
        '
        'TextBoxUploadUserName
        '
        Me.TextBoxUploadUserName.Location = New System.Drawing.Point(206, 56)
        Me.TextBoxUploadUserName.Name = "TextBoxUploadUserName"
        Me.TextBoxUploadUserName.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxUploadUserName.TabIndex = 702
        '
        'TextBoxUploadPortNo
        '
        Me.TextBoxUploadPortNo.Location = New System.Drawing.Point(206, 34)
        Me.TextBoxUploadPortNo.Name = "TextBoxUploadPortNo"
        Me.TextBoxUploadPortNo.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxUploadPortNo.TabIndex = 701
        '
        'TextBoxServerName
        '
        Me.TextBoxServerName.Location = New System.Drawing.Point(206, 12)
        Me.TextBoxServerName.Name = "TextBoxServerName"
        Me.TextBoxServerName.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxServerName.TabIndex = 700
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 13)
        Me.Label4.TabIndex = 699
        Me.Label4.Text = "File upload user password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 698
        Me.Label3.Text = "File upload user name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 13)
        Me.Label2.TabIndex = 697
        Me.Label2.Text = "File upload server port number"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 13)
        Me.Label1.TabIndex = 696
        Me.Label1.Text = "File upload server name"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(636, 338)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSave.TabIndex = 704
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'CheckBoxAutoUpdateERPSoftware
        '
        Me.CheckBoxAutoUpdateERPSoftware.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoUpdateERPSoftware.AutoSize = True
        Me.CheckBoxAutoUpdateERPSoftware.BackColor = System.Drawing.SystemColors.Info
        Me.CheckBoxAutoUpdateERPSoftware.Enabled = False
        Me.CheckBoxAutoUpdateERPSoftware.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.CheckBoxAutoUpdateERPSoftware.FlatAppearance.BorderSize = 2
        Me.CheckBoxAutoUpdateERPSoftware.ForeColor = System.Drawing.Color.Navy
        Me.CheckBoxAutoUpdateERPSoftware.Location = New System.Drawing.Point(562, 7)
        Me.CheckBoxAutoUpdateERPSoftware.Name = "CheckBoxAutoUpdateERPSoftware"
        Me.CheckBoxAutoUpdateERPSoftware.Size = New System.Drawing.Size(156, 17)
        Me.CheckBoxAutoUpdateERPSoftware.TabIndex = 791
        Me.CheckBoxAutoUpdateERPSoftware.Text = "Auto Update ERP Software"
        Me.CheckBoxAutoUpdateERPSoftware.UseVisualStyleBackColor = False
        '
        'DefaultSettingHotel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 373)
        Me.Controls.Add(Me.CheckBoxAutoUpdateERPSoftware)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.TextBoxUploadUserPassword)
        Me.Controls.Add(Me.TextBoxUploadUserName)
        Me.Controls.Add(Me.TextBoxUploadPortNo)
        Me.Controls.Add(Me.TextBoxServerName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "DefaultSettingHotel"
        Me.Text = "DefaultSettingHotel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxUploadUserPassword As TextBox
    Friend WithEvents TextBoxUploadUserName As TextBox
    Friend WithEvents TextBoxUploadPortNo As TextBox
    Friend WithEvents TextBoxServerName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ButtonSave As Button
    Friend WithEvents CheckBoxAutoUpdateERPSoftware As CheckBox
End Class
