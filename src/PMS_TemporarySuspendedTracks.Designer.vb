<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_TemporarySuspendedTracks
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
        Me.TextBoxSupendTracks = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonSuspend = New System.Windows.Forms.Button()
        Me.ButtonUnsupend = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxUnsuspendTracks = New System.Windows.Forms.TextBox()
        Me.ButtonClearUnsuspended = New System.Windows.Forms.Button()
        Me.ButtonClearSuspend = New System.Windows.Forms.Button()
        Me.LabelTotalSuspand = New System.Windows.Forms.Label()
        Me.LabelTotalUnsuspand = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBoxSupendTracks
        '
        Me.TextBoxSupendTracks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSupendTracks.Location = New System.Drawing.Point(268, 37)
        Me.TextBoxSupendTracks.MaxLength = 0
        Me.TextBoxSupendTracks.Multiline = True
        Me.TextBoxSupendTracks.Name = "TextBoxSupendTracks"
        Me.TextBoxSupendTracks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxSupendTracks.Size = New System.Drawing.Size(254, 464)
        Me.TextBoxSupendTracks.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(269, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Track Number for Suspend (MultiTrack in New Line)"
        '
        'ButtonSuspend
        '
        Me.ButtonSuspend.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonSuspend.Location = New System.Drawing.Point(447, 507)
        Me.ButtonSuspend.Name = "ButtonSuspend"
        Me.ButtonSuspend.Size = New System.Drawing.Size(75, 40)
        Me.ButtonSuspend.TabIndex = 2
        Me.ButtonSuspend.Text = "Suspend"
        Me.ButtonSuspend.UseVisualStyleBackColor = True
        '
        'ButtonUnsupend
        '
        Me.ButtonUnsupend.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonUnsupend.Location = New System.Drawing.Point(714, 507)
        Me.ButtonUnsupend.Name = "ButtonUnsupend"
        Me.ButtonUnsupend.Size = New System.Drawing.Size(75, 40)
        Me.ButtonUnsupend.TabIndex = 5
        Me.ButtonUnsupend.Text = "Unsuspend"
        Me.ButtonUnsupend.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(539, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(265, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Track Number for Unsuspend (MultiTrack in New Line)"
        '
        'TextBoxUnsuspendTracks
        '
        Me.TextBoxUnsuspendTracks.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TextBoxUnsuspendTracks.Location = New System.Drawing.Point(538, 37)
        Me.TextBoxUnsuspendTracks.MaxLength = 0
        Me.TextBoxUnsuspendTracks.Multiline = True
        Me.TextBoxUnsuspendTracks.Name = "TextBoxUnsuspendTracks"
        Me.TextBoxUnsuspendTracks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxUnsuspendTracks.Size = New System.Drawing.Size(251, 464)
        Me.TextBoxUnsuspendTracks.TabIndex = 3
        '
        'ButtonClearUnsuspended
        '
        Me.ButtonClearUnsuspended.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonClearUnsuspended.Location = New System.Drawing.Point(542, 507)
        Me.ButtonClearUnsuspended.Name = "ButtonClearUnsuspended"
        Me.ButtonClearUnsuspended.Size = New System.Drawing.Size(75, 40)
        Me.ButtonClearUnsuspended.TabIndex = 6
        Me.ButtonClearUnsuspended.Text = "Clear"
        Me.ButtonClearUnsuspended.UseVisualStyleBackColor = True
        '
        'ButtonClearSuspend
        '
        Me.ButtonClearSuspend.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonClearSuspend.Location = New System.Drawing.Point(268, 507)
        Me.ButtonClearSuspend.Name = "ButtonClearSuspend"
        Me.ButtonClearSuspend.Size = New System.Drawing.Size(75, 40)
        Me.ButtonClearSuspend.TabIndex = 7
        Me.ButtonClearSuspend.Text = "Clear"
        Me.ButtonClearSuspend.UseVisualStyleBackColor = True
        '
        'LabelTotalSuspand
        '
        Me.LabelTotalSuspand.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LabelTotalSuspand.AutoSize = True
        Me.LabelTotalSuspand.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalSuspand.Location = New System.Drawing.Point(349, 517)
        Me.LabelTotalSuspand.Name = "LabelTotalSuspand"
        Me.LabelTotalSuspand.Size = New System.Drawing.Size(17, 18)
        Me.LabelTotalSuspand.TabIndex = 8
        Me.LabelTotalSuspand.Text = "0"
        '
        'LabelTotalUnsuspand
        '
        Me.LabelTotalUnsuspand.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LabelTotalUnsuspand.AutoSize = True
        Me.LabelTotalUnsuspand.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalUnsuspand.Location = New System.Drawing.Point(623, 517)
        Me.LabelTotalUnsuspand.Name = "LabelTotalUnsuspand"
        Me.LabelTotalUnsuspand.Size = New System.Drawing.Size(17, 18)
        Me.LabelTotalUnsuspand.TabIndex = 9
        Me.LabelTotalUnsuspand.Text = "0"
        '
        'PMS_TemporarySuspendedTracks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 575)
        Me.Controls.Add(Me.LabelTotalUnsuspand)
        Me.Controls.Add(Me.LabelTotalSuspand)
        Me.Controls.Add(Me.ButtonClearSuspend)
        Me.Controls.Add(Me.ButtonClearUnsuspended)
        Me.Controls.Add(Me.ButtonUnsupend)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxUnsuspendTracks)
        Me.Controls.Add(Me.ButtonSuspend)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxSupendTracks)
        Me.Name = "PMS_TemporarySuspendedTracks"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PMS_TemporarySuspendedTracks"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBoxSupendTracks As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ButtonSuspend As Button
    Friend WithEvents ButtonUnsupend As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxUnsuspendTracks As TextBox
    Friend WithEvents ButtonClearUnsuspended As Button
    Friend WithEvents ButtonClearSuspend As Button
    Friend WithEvents LabelTotalSuspand As Label
    Friend WithEvents LabelTotalUnsuspand As Label
End Class
