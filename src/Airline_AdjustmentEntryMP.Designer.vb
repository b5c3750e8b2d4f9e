<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Airline_AdjustmentEntryMP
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
        Me.LabelReceiptSample = New System.Windows.Forms.Label()
        Me.ComboBoxReceiptSample = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'LabelReceiptSample
        '
        Me.LabelReceiptSample.AutoSize = True
        Me.LabelReceiptSample.Location = New System.Drawing.Point(12, 15)
        Me.LabelReceiptSample.Name = "LabelReceiptSample"
        Me.LabelReceiptSample.Text = "Receipt Type"
        '
        'ComboBoxReceiptSample
        '
        Me.ComboBoxReceiptSample.Location = New System.Drawing.Point(100, 12)
        Me.ComboBoxReceiptSample.Name = "ComboBoxReceiptSample"
        Me.ComboBoxReceiptSample.Size = New System.Drawing.Size(220, 21)
        Me.ComboBoxReceiptSample.TabIndex = 0
        Me.ComboBoxReceiptSample.Items.AddRange(New Object() {"Money Receipt - MR", "Invoice Collection - IC", "Mail Parcel - MP"})
        '
        'Airline_AdjustmentEntryMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.ComboBoxReceiptSample)
        Me.Controls.Add(Me.LabelReceiptSample)
        Me.Name = "Airline_AdjustmentEntryMP"
        Me.Text = "Adjustment Entry (MP)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelReceiptSample As System.Windows.Forms.Label
    Friend WithEvents ComboBoxReceiptSample As System.Windows.Forms.ComboBox
End Class
