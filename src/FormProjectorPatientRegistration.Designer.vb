<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProjectorPatientRegistration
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
        Me.LabelCompany = New System.Windows.Forms.Label()
        Me.LabelPatientName = New System.Windows.Forms.Label()
        Me.TextBoxPatientName = New System.Windows.Forms.TextBox()
        Me.LabelAge = New System.Windows.Forms.Label()
        Me.ComboBoxPatientAgeYear = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeMonth = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPatientAgeDay = New System.Windows.Forms.ComboBox()
        Me.LabelSex = New System.Windows.Forms.Label()
        Me.ComboBoxSex = New System.Windows.Forms.ComboBox()
        Me.LabelMobile = New System.Windows.Forms.Label()
        Me.TextBoxMobile = New System.Windows.Forms.TextBox()
        Me.LabelNID = New System.Windows.Forms.Label()
        Me.TextBoxNID = New System.Windows.Forms.TextBox()
        Me.LabelPoliceStation = New System.Windows.Forms.Label()
        Me.ComboBoxPoliceStation = New System.Windows.Forms.ComboBox()
        Me.ComboBoxDistrict = New System.Windows.Forms.ComboBox()
        Me.LabelRegistrationCharge = New System.Windows.Forms.Label()
        Me.TextBoxTotalRegistrationCharge = New System.Windows.Forms.TextBox()
        Me.LabelTestCharge = New System.Windows.Forms.Label()
        Me.TextBoxTotalTestCharge = New System.Windows.Forms.TextBox()
        Me.LabelTotalBill = New System.Windows.Forms.Label()
        Me.TextBoxTotalBill = New System.Windows.Forms.TextBox()
        Me.LabelReceivedAmount = New System.Windows.Forms.Label()
        Me.TextBoxReceivedAmount = New System.Windows.Forms.TextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.LabelTotalCharge = New System.Windows.Forms.Label()
        Me.LabelChangeAmount = New System.Windows.Forms.Label()
        Me.TextBoxChangeAmount = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelCompany
        '
        Me.LabelCompany.AutoSize = True
        Me.LabelCompany.Location = New System.Drawing.Point(20, 10)
        Me.LabelCompany.Name = "LabelCompany"
        Me.LabelCompany.Text = "Company"
        Me.LabelCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        '
        'LabelPatientName
        '
        Me.LabelPatientName.AutoSize = True
        Me.LabelPatientName.Location = New System.Drawing.Point(20, 63)
        Me.LabelPatientName.Name = "LabelPatientName"
        Me.LabelPatientName.Text = "Patient Name"
        '
        'TextBoxPatientName
        '
        Me.TextBoxPatientName.Location = New System.Drawing.Point(140, 60)
        Me.TextBoxPatientName.Name = "TextBoxPatientName"
        Me.TextBoxPatientName.Size = New System.Drawing.Size(360, 20)
        Me.TextBoxPatientName.TabIndex = 0
        Me.TextBoxPatientName.ReadOnly = True
        '
        'LabelAge
        '
        Me.LabelAge.AutoSize = True
        Me.LabelAge.Location = New System.Drawing.Point(20, 93)
        Me.LabelAge.Name = "LabelAge"
        Me.LabelAge.Text = "Age (Y / M / D)"
        '
        'ComboBoxPatientAgeYear
        '
        Me.ComboBoxPatientAgeYear.Location = New System.Drawing.Point(140, 90)
        Me.ComboBoxPatientAgeYear.Name = "ComboBoxPatientAgeYear"
        Me.ComboBoxPatientAgeYear.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxPatientAgeYear.TabIndex = 1
        '
        'ComboBoxPatientAgeMonth
        '
        Me.ComboBoxPatientAgeMonth.Location = New System.Drawing.Point(205, 90)
        Me.ComboBoxPatientAgeMonth.Name = "ComboBoxPatientAgeMonth"
        Me.ComboBoxPatientAgeMonth.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxPatientAgeMonth.TabIndex = 2
        '
        'ComboBoxPatientAgeDay
        '
        Me.ComboBoxPatientAgeDay.Location = New System.Drawing.Point(270, 90)
        Me.ComboBoxPatientAgeDay.Name = "ComboBoxPatientAgeDay"
        Me.ComboBoxPatientAgeDay.Size = New System.Drawing.Size(60, 21)
        Me.ComboBoxPatientAgeDay.TabIndex = 3
        '
        'LabelSex
        '
        Me.LabelSex.AutoSize = True
        Me.LabelSex.Location = New System.Drawing.Point(350, 93)
        Me.LabelSex.Name = "LabelSex"
        Me.LabelSex.Text = "Sex"
        '
        'ComboBoxSex
        '
        Me.ComboBoxSex.Location = New System.Drawing.Point(390, 90)
        Me.ComboBoxSex.Name = "ComboBoxSex"
        Me.ComboBoxSex.Size = New System.Drawing.Size(110, 21)
        Me.ComboBoxSex.TabIndex = 4
        '
        'LabelMobile
        '
        Me.LabelMobile.AutoSize = True
        Me.LabelMobile.Location = New System.Drawing.Point(20, 123)
        Me.LabelMobile.Name = "LabelMobile"
        Me.LabelMobile.Text = "Mobile"
        '
        'TextBoxMobile
        '
        Me.TextBoxMobile.Location = New System.Drawing.Point(140, 120)
        Me.TextBoxMobile.Name = "TextBoxMobile"
        Me.TextBoxMobile.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxMobile.TabIndex = 5
        Me.TextBoxMobile.ReadOnly = True
        '
        'LabelNID
        '
        Me.LabelNID.AutoSize = True
        Me.LabelNID.Location = New System.Drawing.Point(315, 123)
        Me.LabelNID.Name = "LabelNID"
        Me.LabelNID.Text = "NID"
        '
        'TextBoxNID
        '
        Me.TextBoxNID.Location = New System.Drawing.Point(350, 120)
        Me.TextBoxNID.Name = "TextBoxNID"
        Me.TextBoxNID.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxNID.TabIndex = 6
        Me.TextBoxNID.ReadOnly = True
        '
        'LabelPoliceStation
        '
        Me.LabelPoliceStation.AutoSize = True
        Me.LabelPoliceStation.Location = New System.Drawing.Point(20, 153)
        Me.LabelPoliceStation.Name = "LabelPoliceStation"
        Me.LabelPoliceStation.Text = "Police Station, District"
        '
        'ComboBoxPoliceStation
        '
        Me.ComboBoxPoliceStation.Location = New System.Drawing.Point(140, 150)
        Me.ComboBoxPoliceStation.Name = "ComboBoxPoliceStation"
        Me.ComboBoxPoliceStation.Size = New System.Drawing.Size(175, 21)
        Me.ComboBoxPoliceStation.TabIndex = 7
        '
        'ComboBoxDistrict
        '
        Me.ComboBoxDistrict.Location = New System.Drawing.Point(325, 150)
        Me.ComboBoxDistrict.Name = "ComboBoxDistrict"
        Me.ComboBoxDistrict.Size = New System.Drawing.Size(175, 21)
        Me.ComboBoxDistrict.TabIndex = 8
        '
        'LabelRegistrationCharge
        '
        Me.LabelRegistrationCharge.AutoSize = True
        Me.LabelRegistrationCharge.Location = New System.Drawing.Point(520, 63)
        Me.LabelRegistrationCharge.Name = "LabelRegistrationCharge"
        Me.LabelRegistrationCharge.Text = "Registration Charge"
        '
        'TextBoxTotalRegistrationCharge
        '
        Me.TextBoxTotalRegistrationCharge.Location = New System.Drawing.Point(680, 60)
        Me.TextBoxTotalRegistrationCharge.Name = "TextBoxTotalRegistrationCharge"
        Me.TextBoxTotalRegistrationCharge.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxTotalRegistrationCharge.TabIndex = 9
        Me.TextBoxTotalRegistrationCharge.ReadOnly = True
        '
        'LabelTestCharge
        '
        Me.LabelTestCharge.AutoSize = True
        Me.LabelTestCharge.Location = New System.Drawing.Point(520, 93)
        Me.LabelTestCharge.Name = "LabelTestCharge"
        Me.LabelTestCharge.Text = "Test Charge"
        '
        'TextBoxTotalTestCharge
        '
        Me.TextBoxTotalTestCharge.Location = New System.Drawing.Point(680, 90)
        Me.TextBoxTotalTestCharge.Name = "TextBoxTotalTestCharge"
        Me.TextBoxTotalTestCharge.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxTotalTestCharge.TabIndex = 10
        Me.TextBoxTotalTestCharge.ReadOnly = True
        '
        'LabelTotalBill
        '
        Me.LabelTotalBill.AutoSize = True
        Me.LabelTotalBill.Location = New System.Drawing.Point(520, 123)
        Me.LabelTotalBill.Name = "LabelTotalBill"
        Me.LabelTotalBill.Text = "Total Bill"
        '
        'TextBoxTotalBill
        '
        Me.TextBoxTotalBill.Location = New System.Drawing.Point(680, 120)
        Me.TextBoxTotalBill.Name = "TextBoxTotalBill"
        Me.TextBoxTotalBill.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxTotalBill.TabIndex = 11
        Me.TextBoxTotalBill.ReadOnly = True
        '
        'LabelReceivedAmount
        '
        Me.LabelReceivedAmount.AutoSize = True
        Me.LabelReceivedAmount.Location = New System.Drawing.Point(520, 153)
        Me.LabelReceivedAmount.Name = "LabelReceivedAmount"
        Me.LabelReceivedAmount.Text = "Received"
        '
        'TextBoxReceivedAmount
        '
        Me.TextBoxReceivedAmount.Location = New System.Drawing.Point(680, 150)
        Me.TextBoxReceivedAmount.Name = "TextBoxReceivedAmount"
        Me.TextBoxReceivedAmount.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxReceivedAmount.TabIndex = 12
        Me.TextBoxReceivedAmount.ReadOnly = True
        '
        'DataGridView2
        '
        Me.DataGridView2.Location = New System.Drawing.Point(20, 185)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(760, 300)
        Me.DataGridView2.TabIndex = 13
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        '
        'LabelTotalCharge
        '
        Me.LabelTotalCharge.AutoSize = True
        Me.LabelTotalCharge.Location = New System.Drawing.Point(20, 497)
        Me.LabelTotalCharge.Name = "LabelTotalCharge"
        Me.LabelTotalCharge.Text = ""
        Me.LabelTotalCharge.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        '
        'LabelChangeAmount
        '
        Me.LabelChangeAmount.AutoSize = True
        Me.LabelChangeAmount.Location = New System.Drawing.Point(520, 500)
        Me.LabelChangeAmount.Name = "LabelChangeAmount"
        Me.LabelChangeAmount.Text = "Change"
        Me.LabelChangeAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'TextBoxChangeAmount
        '
        Me.TextBoxChangeAmount.Location = New System.Drawing.Point(680, 497)
        Me.TextBoxChangeAmount.Name = "TextBoxChangeAmount"
        Me.TextBoxChangeAmount.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxChangeAmount.TabIndex = 14
        Me.TextBoxChangeAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxChangeAmount.ReadOnly = True
        '
        'FormProjectorPatientRegistration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 540)
        Me.Controls.Add(Me.TextBoxChangeAmount)
        Me.Controls.Add(Me.LabelChangeAmount)
        Me.Controls.Add(Me.LabelTotalCharge)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.TextBoxReceivedAmount)
        Me.Controls.Add(Me.LabelReceivedAmount)
        Me.Controls.Add(Me.TextBoxTotalBill)
        Me.Controls.Add(Me.LabelTotalBill)
        Me.Controls.Add(Me.TextBoxTotalTestCharge)
        Me.Controls.Add(Me.LabelTestCharge)
        Me.Controls.Add(Me.TextBoxTotalRegistrationCharge)
        Me.Controls.Add(Me.LabelRegistrationCharge)
        Me.Controls.Add(Me.ComboBoxDistrict)
        Me.Controls.Add(Me.ComboBoxPoliceStation)
        Me.Controls.Add(Me.LabelPoliceStation)
        Me.Controls.Add(Me.TextBoxNID)
        Me.Controls.Add(Me.LabelNID)
        Me.Controls.Add(Me.TextBoxMobile)
        Me.Controls.Add(Me.LabelMobile)
        Me.Controls.Add(Me.ComboBoxSex)
        Me.Controls.Add(Me.LabelSex)
        Me.Controls.Add(Me.ComboBoxPatientAgeDay)
        Me.Controls.Add(Me.ComboBoxPatientAgeMonth)
        Me.Controls.Add(Me.ComboBoxPatientAgeYear)
        Me.Controls.Add(Me.LabelAge)
        Me.Controls.Add(Me.TextBoxPatientName)
        Me.Controls.Add(Me.LabelPatientName)
        Me.Controls.Add(Me.LabelCompany)
        Me.Name = "FormProjectorPatientRegistration"
        Me.Text = "Patient Registration"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelCompany As System.Windows.Forms.Label
    Friend WithEvents LabelPatientName As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientName As System.Windows.Forms.TextBox
    Friend WithEvents LabelAge As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPatientAgeYear As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeMonth As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPatientAgeDay As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSex As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSex As System.Windows.Forms.ComboBox
    Friend WithEvents LabelMobile As System.Windows.Forms.Label
    Friend WithEvents TextBoxMobile As System.Windows.Forms.TextBox
    Friend WithEvents LabelNID As System.Windows.Forms.Label
    Friend WithEvents TextBoxNID As System.Windows.Forms.TextBox
    Friend WithEvents LabelPoliceStation As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPoliceStation As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDistrict As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRegistrationCharge As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalRegistrationCharge As System.Windows.Forms.TextBox
    Friend WithEvents LabelTestCharge As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalTestCharge As System.Windows.Forms.TextBox
    Friend WithEvents LabelTotalBill As System.Windows.Forms.Label
    Friend WithEvents TextBoxTotalBill As System.Windows.Forms.TextBox
    Friend WithEvents LabelReceivedAmount As System.Windows.Forms.Label
    Friend WithEvents TextBoxReceivedAmount As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents LabelTotalCharge As System.Windows.Forms.Label
    Friend WithEvents LabelChangeAmount As System.Windows.Forms.Label
    Friend WithEvents TextBoxChangeAmount As System.Windows.Forms.TextBox
End Class
