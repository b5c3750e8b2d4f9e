<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrintDocument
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
        Me.LabelTrackNumber = New System.Windows.Forms.Label()
        Me.TextBoxTrackNumber = New System.Windows.Forms.TextBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.RichTextBoxDocument = New ExtendedRichTextBox.RichTextBoxPrintCtrl()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.SuspendLayout()
        '
        'LabelTrackNumber
        '
        Me.LabelTrackNumber.AutoSize = True
        Me.LabelTrackNumber.Location = New System.Drawing.Point(12, 15)
        Me.LabelTrackNumber.Name = "LabelTrackNumber"
        Me.LabelTrackNumber.Text = "Track Number"
        '
        'TextBoxTrackNumber
        '
        Me.TextBoxTrackNumber.Location = New System.Drawing.Point(100, 12)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.TextBoxTrackNumber.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxTrackNumber.TabIndex = 0
        '
        'ButtonShow
        '
        Me.ButtonShow.Location = New System.Drawing.Point(260, 10)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(75, 24)
        Me.ButtonShow.TabIndex = 1
        Me.ButtonShow.Text = "&Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Location = New System.Drawing.Point(341, 10)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 24)
        Me.ButtonPrint.TabIndex = 2
        Me.ButtonPrint.Text = "&Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'RichTextBoxDocument
        '
        Me.RichTextBoxDocument.Location = New System.Drawing.Point(12, 42)
        Me.RichTextBoxDocument.Name = "RichTextBoxDocument"
        Me.RichTextBoxDocument.Size = New System.Drawing.Size(776, 506)
        Me.RichTextBoxDocument.TabIndex = 3
        Me.RichTextBoxDocument.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'PrintDocument1
        '
        '
        'FormPrintDocument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.RichTextBoxDocument)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.TextBoxTrackNumber)
        Me.Controls.Add(Me.LabelTrackNumber)
        Me.Name = "FormPrintDocument"
        Me.Text = "Print Documents"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTrackNumber As System.Windows.Forms.Label
    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents RichTextBoxDocument As ExtendedRichTextBox.RichTextBoxPrintCtrl
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
