<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrintBarCode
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
        Me.LabelBarcodeHeight = New System.Windows.Forms.Label()
        Me.ComboBoxBarcodeHeight = New System.Windows.Forms.ComboBox()
        Me.LabelCopies = New System.Windows.Forms.Label()
        Me.ComboBoxCopies = New System.Windows.Forms.ComboBox()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.PictureBoxBarcode = New System.Windows.Forms.PictureBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.PictureBoxBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TextBoxTrackNumber.Location = New System.Drawing.Point(110, 12)
        Me.TextBoxTrackNumber.Name = "TextBoxTrackNumber"
        Me.TextBoxTrackNumber.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxTrackNumber.TabIndex = 0
        '
        'LabelBarcodeHeight
        '
        Me.LabelBarcodeHeight.AutoSize = True
        Me.LabelBarcodeHeight.Location = New System.Drawing.Point(12, 42)
        Me.LabelBarcodeHeight.Name = "LabelBarcodeHeight"
        Me.LabelBarcodeHeight.Text = "Barcode Height"
        '
        'ComboBoxBarcodeHeight
        '
        Me.ComboBoxBarcodeHeight.Location = New System.Drawing.Point(110, 39)
        Me.ComboBoxBarcodeHeight.Name = "ComboBoxBarcodeHeight"
        Me.ComboBoxBarcodeHeight.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxBarcodeHeight.TabIndex = 1
        Me.ComboBoxBarcodeHeight.Text = "50"
        Me.ComboBoxBarcodeHeight.Items.AddRange(New Object() {"30", "40", "50", "60", "70", "80", "100"})
        '
        'LabelCopies
        '
        Me.LabelCopies.AutoSize = True
        Me.LabelCopies.Location = New System.Drawing.Point(180, 42)
        Me.LabelCopies.Name = "LabelCopies"
        Me.LabelCopies.Text = "Copies"
        '
        'ComboBoxCopies
        '
        Me.ComboBoxCopies.Location = New System.Drawing.Point(225, 39)
        Me.ComboBoxCopies.Name = "ComboBoxCopies"
        Me.ComboBoxCopies.Size = New System.Drawing.Size(35, 21)
        Me.ComboBoxCopies.TabIndex = 2
        Me.ComboBoxCopies.Text = "1"
        Me.ComboBoxCopies.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Location = New System.Drawing.Point(270, 11)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 49)
        Me.ButtonPrint.TabIndex = 3
        Me.ButtonPrint.Text = "&Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'PictureBoxBarcode
        '
        Me.PictureBoxBarcode.Location = New System.Drawing.Point(12, 70)
        Me.PictureBoxBarcode.Name = "PictureBoxBarcode"
        Me.PictureBoxBarcode.Size = New System.Drawing.Size(333, 145)
        Me.PictureBoxBarcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxBarcode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxBarcode.TabStop = False
        '
        'PrintDocument1
        '
        '
        'FormPrintBarCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 230)
        Me.Controls.Add(Me.PictureBoxBarcode)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ComboBoxCopies)
        Me.Controls.Add(Me.LabelCopies)
        Me.Controls.Add(Me.ComboBoxBarcodeHeight)
        Me.Controls.Add(Me.LabelBarcodeHeight)
        Me.Controls.Add(Me.TextBoxTrackNumber)
        Me.Controls.Add(Me.LabelTrackNumber)
        Me.Name = "FormPrintBarCode"
        Me.Text = "Print Barcode"
        CType(Me.PictureBoxBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTrackNumber As System.Windows.Forms.Label
    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelBarcodeHeight As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBarcodeHeight As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCopies As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCopies As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents PictureBoxBarcode As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
