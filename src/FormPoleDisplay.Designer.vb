<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPoleDisplay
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
        Me.components = New System.ComponentModel.Container()
        Me.LabelDisplay = New System.Windows.Forms.Label()
        Me.LabelPortName = New System.Windows.Forms.Label()
        Me.ComboBoxPortName = New System.Windows.Forms.ComboBox()
        Me.SerialPortPole = New System.IO.Ports.SerialPort(Me.components)
        Me.SuspendLayout()
        '
        'LabelDisplay
        '
        Me.LabelDisplay.AutoSize = True
        Me.LabelDisplay.Location = New System.Drawing.Point(12, 9)
        Me.LabelDisplay.Name = "LabelDisplay"
        Me.LabelDisplay.Text = ""
        Me.LabelDisplay.Font = New System.Drawing.Font("Courier New", 16.0!, System.Drawing.FontStyle.Bold)
        '
        'LabelPortName
        '
        Me.LabelPortName.AutoSize = True
        Me.LabelPortName.Location = New System.Drawing.Point(12, 75)
        Me.LabelPortName.Name = "LabelPortName"
        Me.LabelPortName.Text = "Port"
        '
        'ComboBoxPortName
        '
        Me.ComboBoxPortName.Location = New System.Drawing.Point(50, 72)
        Me.ComboBoxPortName.Name = "ComboBoxPortName"
        Me.ComboBoxPortName.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxPortName.TabIndex = 0
        Me.ComboBoxPortName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'SerialPortPole
        '
        '
        'FormPoleDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 110)
        Me.Controls.Add(Me.ComboBoxPortName)
        Me.Controls.Add(Me.LabelPortName)
        Me.Controls.Add(Me.LabelDisplay)
        Me.TopMost = True
        Me.Name = "FormPoleDisplay"
        Me.Text = "Pole Display"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelDisplay As System.Windows.Forms.Label
    Friend WithEvents LabelPortName As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPortName As System.Windows.Forms.ComboBox
    Friend WithEvents SerialPortPole As System.IO.Ports.SerialPort
End Class
