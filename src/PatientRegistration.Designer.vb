<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PatientRegistration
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
        Me.LabelPatientName = New System.Windows.Forms.Label()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.LabelTotalBill = New System.Windows.Forms.Label()
        Me.TextBoxTotalBill = New System.Windows.Forms.TextBox()
        Me.LabelDiscountAmount = New System.Windows.Forms.Label()
        Me.TextBoxDiscountAmount = New System.Windows.Forms.TextBox()
        Me.LabelTotalPayment = New System.Windows.Forms.Label()
        Me.TextBoxTotalPayment = New System.Windows.Forms.TextBox()
        Me.LabelDueAmount = New System.Windows.Forms.Label()
        Me.TextBoxDueAmount = New System.Windows.Forms.TextBox()
        Me.LabelPaymentAmount = New System.Windows.Forms.Label()
        Me.TextBoxPaymentAmount = New System.Windows.Forms.TextBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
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
        Me.TextBoxTrackNumber.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxTrackNumber.TabIndex = 0
        '
        'LabelPatientName
        '
        Me.LabelPatientName.AutoSize = True
        Me.LabelPatientName.Location = New System.Drawing.Point(12, 42)
        Me.LabelPatientName.Name = "LabelPatientName"
        Me.LabelPatientName.Text = "Patient Name"
        '
        'TextBoxPatientName
        '
        Me.TextBoxPatientName.Location = New System.Drawing.Point(110, 39)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.TextBoxPatientName.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxPatientName.TabIndex = 1
        Me.TextBoxPatientName.ReadOnly = True
        '
        'LabelTotalBill
        '
        Me.LabelTotalBill.AutoSize = True
        Me.LabelTotalBill.Location = New System.Drawing.Point(12, 69)
        Me.LabelTotalBill.Name = "LabelTotalBill"
        Me.LabelTotalBill.Text = "Total Bill"
        '
        'TextBoxTotalBill
        '
        Me.TextBoxTotalBill.Location = New System.Drawing.Point(110, 66)
        Me.TextBoxTotalBill.Name = "TextBoxTotalBill"
        Me.TextBoxTotalBill.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxTotalBill.TabIndex = 2
        Me.TextBoxTotalBill.ReadOnly = True
        '
        'LabelDiscountAmount
        '
        Me.LabelDiscountAmount.AutoSize = True
        Me.LabelDiscountAmount.Location = New System.Drawing.Point(12, 96)
        Me.LabelDiscountAmount.Name = "LabelDiscountAmount"
        Me.LabelDiscountAmount.Text = "Discount"
        '
        'TextBoxDiscountAmount
        '
        Me.TextBoxDiscountAmount.Location = New System.Drawing.Point(110, 93)
        Me.TextBoxDiscountAmount.Name = "TextBoxDiscountAmount"
        Me.TextBoxDiscountAmount.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxDiscountAmount.TabIndex = 3
        Me.TextBoxDiscountAmount.ReadOnly = True
        '
        'LabelTotalPayment
        '
        Me.LabelTotalPayment.AutoSize = True
        Me.LabelTotalPayment.Location = New System.Drawing.Point(12, 123)
        Me.LabelTotalPayment.Name = "LabelTotalPayment"
        Me.LabelTotalPayment.Text = "Paid"
        '
        'TextBoxTotalPayment
        '
        Me.TextBoxTotalPayment.Location = New System.Drawing.Point(110, 120)
        Me.TextBoxTotalPayment.Name = "TextBoxTotalPayment"
        Me.TextBoxTotalPayment.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxTotalPayment.TabIndex = 4
        Me.TextBoxTotalPayment.ReadOnly = True
        '
        'LabelDueAmount
        '
        Me.LabelDueAmount.AutoSize = True
        Me.LabelDueAmount.Location = New System.Drawing.Point(12, 150)
        Me.LabelDueAmount.Name = "LabelDueAmount"
        Me.LabelDueAmount.Text = "Due"
        '
        'TextBoxDueAmount
        '
        Me.TextBoxDueAmount.Location = New System.Drawing.Point(110, 147)
        Me.TextBoxDueAmount.Name = "TextBoxDueAmount"
        Me.TextBoxDueAmount.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxDueAmount.TabIndex = 5
        Me.TextBoxDueAmount.ReadOnly = True
        '
        'LabelPaymentAmount
        '
        Me.LabelPaymentAmount.AutoSize = True
        Me.LabelPaymentAmount.Location = New System.Drawing.Point(12, 177)
        Me.LabelPaymentAmount.Name = "LabelPaymentAmount"
        Me.LabelPaymentAmount.Text = "Payment"
        '
        'TextBoxPaymentAmount
        '
        Me.TextBoxPaymentAmount.Location = New System.Drawing.Point(110, 174)
        Me.TextBoxPaymentAmount.Name = "TextBoxPaymentAmount"
        Me.TextBoxPaymentAmount.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxPaymentAmount.TabIndex = 6
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(285, 210)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 28)
        Me.ButtonSave.TabIndex = 7
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'PatientRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 250)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.TextBoxPaymentAmount)
        Me.Controls.Add(Me.LabelPaymentAmount)
        Me.Controls.Add(Me.TextBoxDueAmount)
        Me.Controls.Add(Me.LabelDueAmount)
        Me.Controls.Add(Me.TextBoxTotalPayment)
        Me.Controls.Add(Me.LabelTotalPayment)
        Me.Controls.Add(Me.TextBoxDiscountAmount)
        Me.Controls.Add(Me.LabelDiscountAmount)
        Me.Controls.Add(Me.TextBoxTotalBill)
        Me.Controls.Add(Me.LabelTotalBill)
        Me.Controls.Add(Me.TextBoxPatientName)
        Me.Controls.Add(Me.LabelPatientName)
        Me.Controls.Add(Me.TextBoxTrackNumber)
        Me.Controls.Add(Me.LabelTrackNumber)
        Me.Name = "PatientRegistration"
        Me.Text = "Registration Payment"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTrackNumber As System.Windows.Forms.Label
    Friend WithEvents TextBoxTrackNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelPatientName As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientName As System.Windows.Forms.TextBox
    Friend WithEvents LabelTotalBill As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalBill As System.Windows.Forms.TextBox
    Friend WithEvents LabelDiscountAmount As System.Windows.Forms.Label
    Friend WithEvents TextBoxDiscountAmount As System.Windows.Forms.TextBox
    Friend WithEvents LabelTotalPayment As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalPayment As System.Windows.Forms.TextBox
    Friend WithEvents LabelDueAmount As System.Windows.Forms.Label
    Friend WithEvents TextBoxDueAmount As System.Windows.Forms.TextBox
    Friend WithEvents LabelPaymentAmount As System.Windows.Forms.Label
    Friend WithEvents TextBoxPaymentAmount As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
End Class
