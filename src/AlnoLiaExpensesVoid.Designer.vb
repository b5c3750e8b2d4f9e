<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlnoLiaExpensesVoid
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
        Me.LabelModule = New System.Windows.Forms.Label()
        Me.TextBoxModule = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'LabelModule
        '
        Me.LabelModule.AutoSize = True
        Me.LabelModule.Location = New System.Drawing.Point(12, 15)
        Me.LabelModule.Name = "LabelModule"
        Me.LabelModule.Text = "Module"
        '
        'TextBoxModule
        '
        Me.TextBoxModule.Location = New System.Drawing.Point(60, 12)
        Me.TextBoxModule.Name = "TextBoxModule"
        Me.TextBoxModule.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxModule.TabIndex = 0
        Me.TextBoxModule.Enabled = False
        Me.TextBoxModule.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AlnoLiaExpensesVoid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.TextBoxModule)
        Me.Controls.Add(Me.LabelModule)
        Me.Name = "AlnoLiaExpensesVoid"
        Me.Text = "Expenses Void"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelModule As System.Windows.Forms.Label
    Friend WithEvents TextBoxModule As System.Windows.Forms.TextBox
End Class
