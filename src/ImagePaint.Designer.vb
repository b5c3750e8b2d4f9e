<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImagePaint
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
        Me.LabelImageName = New System.Windows.Forms.Label()
        Me.TextBoxImageName = New System.Windows.Forms.TextBox()
        Me.LabelImageDescription = New System.Windows.Forms.Label()
        Me.TextBoxImageDescription = New System.Windows.Forms.TextBox()
        Me.LabelPen = New System.Windows.Forms.Label()
        Me.ComboBoxPenColor = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPenWidth = New System.Windows.Forms.ComboBox()
        Me.ButtonNew = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.PictureBoxCanvas = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxCanvas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelImageName
        '
        Me.LabelImageName.AutoSize = True
        Me.LabelImageName.Location = New System.Drawing.Point(12, 15)
        Me.LabelImageName.Name = "LabelImageName"
        Me.LabelImageName.Text = "Image Name"
        '
        'TextBoxImageName
        '
        Me.TextBoxImageName.Location = New System.Drawing.Point(100, 12)
        Me.TextBoxImageName.Name = "TextBoxImageName"
        Me.TextBoxImageName.Size = New System.Drawing.Size(200, 20)
        Me.TextBoxImageName.TabIndex = 0
        '
        'LabelImageDescription
        '
        Me.LabelImageDescription.AutoSize = True
        Me.LabelImageDescription.Location = New System.Drawing.Point(12, 41)
        Me.LabelImageDescription.Name = "LabelImageDescription"
        Me.LabelImageDescription.Text = "Description"
        '
        'TextBoxImageDescription
        '
        Me.TextBoxImageDescription.Location = New System.Drawing.Point(100, 38)
        Me.TextBoxImageDescription.Name = "TextBoxImageDescription"
        Me.TextBoxImageDescription.Size = New System.Drawing.Size(688, 20)
        Me.TextBoxImageDescription.TabIndex = 1
        Me.TextBoxImageDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        '
        'LabelPen
        '
        Me.LabelPen.AutoSize = True
        Me.LabelPen.Location = New System.Drawing.Point(310, 15)
        Me.LabelPen.Name = "LabelPen"
        Me.LabelPen.Text = "Pen"
        '
        'ComboBoxPenColor
        '
        Me.ComboBoxPenColor.Location = New System.Drawing.Point(340, 12)
        Me.ComboBoxPenColor.Name = "ComboBoxPenColor"
        Me.ComboBoxPenColor.Size = New System.Drawing.Size(80, 21)
        Me.ComboBoxPenColor.TabIndex = 2
        Me.ComboBoxPenColor.Text = "Red"
        Me.ComboBoxPenColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPenColor.Items.AddRange(New Object() {"Red", "Black", "Blue", "Green", "Yellow", "White"})
        Me.ComboBoxPenColor.SelectedIndex = 0
        '
        'ComboBoxPenWidth
        '
        Me.ComboBoxPenWidth.Location = New System.Drawing.Point(425, 12)
        Me.ComboBoxPenWidth.Name = "ComboBoxPenWidth"
        Me.ComboBoxPenWidth.Size = New System.Drawing.Size(45, 21)
        Me.ComboBoxPenWidth.TabIndex = 3
        Me.ComboBoxPenWidth.Text = "3"
        Me.ComboBoxPenWidth.Items.AddRange(New Object() {"1", "2", "3", "5", "8", "12"})
        '
        'ButtonNew
        '
        Me.ButtonNew.Location = New System.Drawing.Point(632, 10)
        Me.ButtonNew.Name = "ButtonNew"
        Me.ButtonNew.Size = New System.Drawing.Size(75, 24)
        Me.ButtonNew.TabIndex = 4
        Me.ButtonNew.Text = "&New"
        Me.ButtonNew.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(713, 10)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 24)
        Me.ButtonSave.TabIndex = 5
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'PictureBoxCanvas
        '
        Me.PictureBoxCanvas.Location = New System.Drawing.Point(12, 66)
        Me.PictureBoxCanvas.Name = "PictureBoxCanvas"
        Me.PictureBoxCanvas.Size = New System.Drawing.Size(776, 522)
        Me.PictureBoxCanvas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxCanvas.BackColor = System.Drawing.Color.White
        Me.PictureBoxCanvas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxCanvas.Cursor = System.Windows.Forms.Cursors.Cross
        Me.PictureBoxCanvas.TabStop = False
        '
        'ImagePaint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.PictureBoxCanvas)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonNew)
        Me.Controls.Add(Me.ComboBoxPenWidth)
        Me.Controls.Add(Me.ComboBoxPenColor)
        Me.Controls.Add(Me.LabelPen)
        Me.Controls.Add(Me.TextBoxImageDescription)
        Me.Controls.Add(Me.LabelImageDescription)
        Me.Controls.Add(Me.TextBoxImageName)
        Me.Controls.Add(Me.LabelImageName)
        Me.Name = "ImagePaint"
        Me.Text = "Image Paint"
        CType(Me.PictureBoxCanvas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelImageName As System.Windows.Forms.Label
    Friend WithEvents TextBoxImageName As System.Windows.Forms.TextBox
    Friend WithEvents LabelImageDescription As System.Windows.Forms.Label
    Friend WithEvents TextBoxImageDescription As System.Windows.Forms.TextBox
    Friend WithEvents LabelPen As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPenColor As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPenWidth As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonNew As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents PictureBoxCanvas As System.Windows.Forms.PictureBox
End Class
