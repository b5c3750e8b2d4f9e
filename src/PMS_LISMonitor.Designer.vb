<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PMS_LISMonitor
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
        Me.LabelMessage = New System.Windows.Forms.Label()
        Me.LabelLISData = New System.Windows.Forms.Label()
        Me.TextBoxLISData = New System.Windows.Forms.TextBox()
        Me.LabelLISRespond = New System.Windows.Forms.Label()
        Me.TextBoxLISRespond = New System.Windows.Forms.TextBox()
        Me.ButtonStopLIS = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelMessage
        '
        Me.LabelMessage.AutoSize = True
        Me.LabelMessage.Location = New System.Drawing.Point(12, 9)
        Me.LabelMessage.Name = "LabelMessage"
        Me.LabelMessage.Text = "LIS"
        Me.LabelMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        '
        'LabelLISData
        '
        Me.LabelLISData.AutoSize = True
        Me.LabelLISData.Location = New System.Drawing.Point(12, 48)
        Me.LabelLISData.Name = "LabelLISData"
        Me.LabelLISData.Text = "Received"
        '
        'TextBoxLISData
        '
        Me.TextBoxLISData.Location = New System.Drawing.Point(12, 64)
        Me.TextBoxLISData.Name = "TextBoxLISData"
        Me.TextBoxLISData.Size = New System.Drawing.Size(776, 220)
        Me.TextBoxLISData.TabIndex = 0
        Me.TextBoxLISData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TextBoxLISData.Multiline = True
        Me.TextBoxLISData.ReadOnly = True
        Me.TextBoxLISData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'LabelLISRespond
        '
        Me.LabelLISRespond.AutoSize = True
        Me.LabelLISRespond.Location = New System.Drawing.Point(12, 292)
        Me.LabelLISRespond.Name = "LabelLISRespond"
        Me.LabelLISRespond.Text = "Sent"
        '
        'TextBoxLISRespond
        '
        Me.TextBoxLISRespond.Location = New System.Drawing.Point(12, 308)
        Me.TextBoxLISRespond.Name = "TextBoxLISRespond"
        Me.TextBoxLISRespond.Size = New System.Drawing.Size(776, 200)
        Me.TextBoxLISRespond.TabIndex = 1
        Me.TextBoxLISRespond.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLISRespond.Multiline = True
        Me.TextBoxLISRespond.ReadOnly = True
        Me.TextBoxLISRespond.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'ButtonStopLIS
        '
        Me.ButtonStopLIS.Location = New System.Drawing.Point(632, 520)
        Me.ButtonStopLIS.Name = "ButtonStopLIS"
        Me.ButtonStopLIS.Size = New System.Drawing.Size(75, 28)
        Me.ButtonStopLIS.TabIndex = 2
        Me.ButtonStopLIS.Text = "Stop LIS"
        Me.ButtonStopLIS.UseVisualStyleBackColor = True
        Me.ButtonStopLIS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(713, 520)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(75, 28)
        Me.ButtonClose.TabIndex = 3
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'PMS_LISMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonStopLIS)
        Me.Controls.Add(Me.TextBoxLISRespond)
        Me.Controls.Add(Me.LabelLISRespond)
        Me.Controls.Add(Me.TextBoxLISData)
        Me.Controls.Add(Me.LabelLISData)
        Me.Controls.Add(Me.LabelMessage)
        Me.Name = "PMS_LISMonitor"
        Me.Text = "LIS Monitor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelMessage As System.Windows.Forms.Label
    Friend WithEvents LabelLISData As System.Windows.Forms.Label
    Friend WithEvents TextBoxLISData As System.Windows.Forms.TextBox
    Friend WithEvents LabelLISRespond As System.Windows.Forms.Label
    Friend WithEvents TextBoxLISRespond As System.Windows.Forms.TextBox
    Friend WithEvents ButtonStopLIS As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
