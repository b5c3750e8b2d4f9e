<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDatabaseBackup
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
        Me.LabelBackupFile = New System.Windows.Forms.Label()
        Me.TextBoxBackupFile = New System.Windows.Forms.TextBox()
        Me.ButtonBrowse = New System.Windows.Forms.Button()
        Me.ButtonBackup = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelBackupFile
        '
        Me.LabelBackupFile.AutoSize = True
        Me.LabelBackupFile.Location = New System.Drawing.Point(12, 15)
        Me.LabelBackupFile.Name = "LabelBackupFile"
        Me.LabelBackupFile.Text = "Backup File"
        '
        'TextBoxBackupFile
        '
        Me.TextBoxBackupFile.Location = New System.Drawing.Point(85, 12)
        Me.TextBoxBackupFile.Name = "TextBoxBackupFile"
        Me.TextBoxBackupFile.Size = New System.Drawing.Size(380, 20)
        Me.TextBoxBackupFile.TabIndex = 0
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Location = New System.Drawing.Point(473, 10)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(75, 24)
        Me.ButtonBrowse.TabIndex = 1
        Me.ButtonBrowse.Text = "&Browse"
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'ButtonBackup
        '
        Me.ButtonBackup.Location = New System.Drawing.Point(392, 70)
        Me.ButtonBackup.Name = "ButtonBackup"
        Me.ButtonBackup.Size = New System.Drawing.Size(75, 28)
        Me.ButtonBackup.TabIndex = 2
        Me.ButtonBackup.Text = "&Backup"
        Me.ButtonBackup.UseVisualStyleBackColor = True
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(473, 70)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 28)
        Me.ButtonClose.TabIndex = 3
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'FormDatabaseBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 110)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonBackup)
        Me.Controls.Add(Me.ButtonBrowse)
        Me.Controls.Add(Me.TextBoxBackupFile)
        Me.Controls.Add(Me.LabelBackupFile)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FormDatabaseBackup"
        Me.Text = "Database Backup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelBackupFile As System.Windows.Forms.Label
    Friend WithEvents TextBoxBackupFile As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents ButtonBackup As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
