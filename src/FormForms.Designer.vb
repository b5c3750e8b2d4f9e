<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormForms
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
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ComboBoxFormType = New System.Windows.Forms.ComboBox()
        Me.ButtonPrint = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.RichTextBoxFormHeader = New System.Windows.Forms.RichTextBox()
        Me.ComboBoxFormTypeAirline = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFormSCM = New System.Windows.Forms.ComboBox()
        Me.RichTextBoxFormFooter = New System.Windows.Forms.RichTextBox()
        Me.RichTextBoxForms = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(975, 557)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 30)
        Me.ButtonSave.TabIndex = 2
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ComboBoxFormType
        '
        Me.ComboBoxFormType.FormattingEnabled = True
        Me.ComboBoxFormType.Items.AddRange(New Object() {"", "Patient Admission Form", "Patient Release Form", "Patient Print Document Form", "Patient Operation Agreement Form", "Patient Operation Form", "Patient Pre-Prescription Form", "Patient Death Record", "Patient Accounts Clearance", "Birth Certificate", "Patient IPD Pre-Operative Order", "Patient Evening Registration Form", "Doctor Pad", "Patient IPD Clinical History Form"})
        Me.ComboBoxFormType.Location = New System.Drawing.Point(2, 5)
        Me.ComboBoxFormType.Name = "ComboBoxFormType"
        Me.ComboBoxFormType.Size = New System.Drawing.Size(224, 21)
        Me.ComboBoxFormType.TabIndex = 0
        '
        'ButtonPrint
        '
        Me.ButtonPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrint.Location = New System.Drawing.Point(894, 557)
        Me.ButtonPrint.Name = "ButtonPrint"
        Me.ButtonPrint.Size = New System.Drawing.Size(75, 30)
        Me.ButtonPrint.TabIndex = 2
        Me.ButtonPrint.Text = "&Print"
        Me.ButtonPrint.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'RichTextBoxFormHeader
        '
        Me.RichTextBoxFormHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxFormHeader.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBoxFormHeader.EnableAutoDragDrop = True
        Me.RichTextBoxFormHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxFormHeader.Location = New System.Drawing.Point(2, 31)
        Me.RichTextBoxFormHeader.Name = "RichTextBoxFormHeader"
        Me.RichTextBoxFormHeader.Size = New System.Drawing.Size(1048, 127)
        Me.RichTextBoxFormHeader.TabIndex = 824
        Me.RichTextBoxFormHeader.Text = ""
        Me.RichTextBoxFormHeader.WordWrap = False
        '
        'ComboBoxFormTypeAirline
        '
        Me.ComboBoxFormTypeAirline.FormattingEnabled = True
        Me.ComboBoxFormTypeAirline.Items.AddRange(New Object() {"", "Airline Print Document Form"})
        Me.ComboBoxFormTypeAirline.Location = New System.Drawing.Point(2, 5)
        Me.ComboBoxFormTypeAirline.Name = "ComboBoxFormTypeAirline"
        Me.ComboBoxFormTypeAirline.Size = New System.Drawing.Size(224, 21)
        Me.ComboBoxFormTypeAirline.TabIndex = 825
        '
        'ComboBoxFormSCM
        '
        Me.ComboBoxFormSCM.FormattingEnabled = True
        Me.ComboBoxFormSCM.Items.AddRange(New Object() {"", "Item Label Form"})
        Me.ComboBoxFormSCM.Location = New System.Drawing.Point(2, 5)
        Me.ComboBoxFormSCM.Name = "ComboBoxFormSCM"
        Me.ComboBoxFormSCM.Size = New System.Drawing.Size(224, 21)
        Me.ComboBoxFormSCM.TabIndex = 826
        '
        'RichTextBoxFormFooter
        '
        Me.RichTextBoxFormFooter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxFormFooter.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBoxFormFooter.EnableAutoDragDrop = True
        Me.RichTextBoxFormFooter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxFormFooter.Location = New System.Drawing.Point(2, 473)
        Me.RichTextBoxFormFooter.Name = "RichTextBoxFormFooter"
        Me.RichTextBoxFormFooter.Size = New System.Drawing.Size(1048, 79)
        Me.RichTextBoxFormFooter.TabIndex = 827
        Me.RichTextBoxFormFooter.Text = ""
        Me.RichTextBoxFormFooter.WordWrap = False
        '
        'RichTextBoxForms
        '
        Me.RichTextBoxForms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBoxForms.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBoxForms.EnableAutoDragDrop = True
        Me.RichTextBoxForms.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxForms.Location = New System.Drawing.Point(2, 160)
        Me.RichTextBoxForms.Name = "RichTextBoxForms"
        Me.RichTextBoxForms.Size = New System.Drawing.Size(1048, 310)
        Me.RichTextBoxForms.TabIndex = 828
        Me.RichTextBoxForms.Text = ""
        Me.RichTextBoxForms.WordWrap = False
        '
        'FormForms
        '
        Me.AcceptButton = Me.ButtonSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1053, 597)
        Me.Controls.Add(Me.RichTextBoxForms)
        Me.Controls.Add(Me.RichTextBoxFormFooter)
        Me.Controls.Add(Me.RichTextBoxFormHeader)
        Me.Controls.Add(Me.ComboBoxFormType)
        Me.Controls.Add(Me.ButtonPrint)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ComboBoxFormSCM)
        Me.Controls.Add(Me.ComboBoxFormTypeAirline)
        Me.Name = "FormForms"
        Me.Text = "FormForms"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ComboBoxFormType As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents RichTextBoxFormHeader As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBoxFormTypeAirline As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFormSCM As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBoxFormFooter As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBoxForms As System.Windows.Forms.RichTextBox
End Class
