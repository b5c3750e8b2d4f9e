Partial Class Airline_Payment_Collection_IC
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LabelORG = New System.Windows.Forms.Label()
        Me.Currency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxCode = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboboxReceiveFromType = New System.Windows.Forms.ComboBox()
        Me.LabelFlightCon1VQ = New System.Windows.Forms.Label()
        Me.LabelFlightNoVQ = New System.Windows.Forms.Label()
        Me.TextBoxFlightCon2 = New System.Windows.Forms.TextBox()
        Me.TextBoxFlightCon1 = New System.Windows.Forms.TextBox()
        Me.LabelFlightCon1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxLocation = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBoxBranch = New System.Windows.Forms.ComboBox()
        Me.CashPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonPrepareVoidRequest = New System.Windows.Forms.Button()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.ComboBoxCopies = New System.Windows.Forms.ComboBox()
        Me.LabelCopies = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LabelBill = New System.Windows.Forms.Label()
        Me.LabelDueAmount = New System.Windows.Forms.Label()
        Me.CheckBoxDisplayReport = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.LabelWeightM = New System.Windows.Forms.Label()
        Me.LabelDESTM = New System.Windows.Forms.Label()
        Me.LabelPNRM = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LabelFlightNumberM = New System.Windows.Forms.Label()
        Me.LabelFlightNumber = New System.Windows.Forms.Label()
        Me.LabelTicketM = New System.Windows.Forms.Label()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PNR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelORGM = New System.Windows.Forms.Label()
        Me.PSSRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonExcessBaggage = New System.Windows.Forms.Button()
        Me.LabelKG = New System.Windows.Forms.Label()
        Me.LabelWeight = New System.Windows.Forms.Label()
        Me.TextBoxExcessWeight = New System.Windows.Forms.TextBox()
        Me.ComboBoxORG = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxReceiveFromContact = New System.Windows.Forms.TextBox()
        Me.LabelTicket = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Branch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FlightNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Note = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OtherPaymentDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DateTimePickerFlightDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxTicketNo = New System.Windows.Forms.TextBox()
        Me.OtherPaymentMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelDEST = New System.Windows.Forms.Label()
        Me.ComboBoxDEST = New System.Windows.Forms.ComboBox()
        Me.ReceiptNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ReceiveDate = New AlnoLia.CalendarColumn()
        Me.GroupBoxChequeDetails = New System.Windows.Forms.GroupBox()
        Me.ComboBoxBankBranch = New System.Windows.Forms.ComboBox()
        Me.LabelBankBranch = New System.Windows.Forms.Label()
        Me.LabelAuthorizationCode = New System.Windows.Forms.Label()
        Me.TextBoxAuthorizationCode = New System.Windows.Forms.TextBox()
        Me.TextBoxBankCardPart4 = New System.Windows.Forms.TextBox()
        Me.LabelCardPart3 = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart3 = New System.Windows.Forms.TextBox()
        Me.LabelCardPart2 = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart2 = New System.Windows.Forms.TextBox()
        Me.LabelCardPart1 = New System.Windows.Forms.Label()
        Me.LabelCardNo = New System.Windows.Forms.Label()
        Me.TextBoxBankCardPart1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxBank = New System.Windows.Forms.ComboBox()
        Me.LabelChequeNo = New System.Windows.Forms.Label()
        Me.TextBoxChequeNo = New System.Windows.Forms.TextBox()
        Me.LabelChequeDate = New System.Windows.Forms.Label()
        Me.LabelBankName = New System.Windows.Forms.Label()
        Me.DateTimePickerChequeDate = New System.Windows.Forms.DateTimePicker()
        Me.ReceiveFromType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveFromID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelTotalAmount = New System.Windows.Forms.Label()
        Me.ComboBoxReceiveFrom = New System.Windows.Forms.ComboBox()
        Me.LabelReceiveFrom = New System.Windows.Forms.Label()
        Me.ComboBoxReceiptSample = New System.Windows.Forms.ComboBox()
        Me.TextBoxCashPayment = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBoxOtherPaymentMethod = New System.Windows.Forms.ComboBox()
        Me.TextBoxOtherPayment = New System.Windows.Forms.TextBox()
        Me.LabelflightDate = New System.Windows.Forms.Label()
        Me.LabelFlightCon2 = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelID = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelPNR = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxReceiptSampleID = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxNote = New System.Windows.Forms.TextBox()
        Me.TextBoxPaymentMethodDetails = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboboxCurrency = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DateTimePickerReceiveDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelInvoiceNumber = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ButtonPrintMoneyReceipt = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBoxMoneyReceiptBarcode = New System.Windows.Forms.PictureBox()
        Me.ButtonPaymentCollectionReport = New System.Windows.Forms.Button()
        Me.TextBoxFlightNo = New System.Windows.Forms.TextBox()
        Me.TextBoxPNR = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxChequeDetails.SuspendLayout()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMoneyReceiptBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelORG
        '
        Me.LabelORG.AutoSize = True
        Me.LabelORG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelORG.Location = New System.Drawing.Point(5, 243)
        Me.LabelORG.Name = "LabelORG"
        Me.LabelORG.Size = New System.Drawing.Size(31, 13)
        Me.LabelORG.TabIndex = 1004
        Me.LabelORG.Text = "ORG"
        Me.LabelORG.Visible = False
        '
        'Currency
        '
        Me.Currency.HeaderText = "Currency"
        Me.Currency.MinimumWidth = 6
        Me.Currency.Name = "Currency"
        Me.Currency.ReadOnly = True
        Me.Currency.Width = 60
        '
        'TextBoxCode
        '
        Me.TextBoxCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCode.Location = New System.Drawing.Point(498, 108)
        Me.TextBoxCode.Name = "TextBoxCode"
        Me.TextBoxCode.Size = New System.Drawing.Size(61, 21)
        Me.TextBoxCode.TabIndex = 1002
        Me.TextBoxCode.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 445)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 1001
        Me.Label11.Text = "Payment Details"
        '
        'ComboboxReceiveFromType
        '
        Me.ComboboxReceiveFromType.AccessibleDescription = ""
        Me.ComboboxReceiveFromType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboboxReceiveFromType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboboxReceiveFromType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboboxReceiveFromType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboboxReceiveFromType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboboxReceiveFromType.FormattingEnabled = True
        Me.ComboboxReceiveFromType.Location = New System.Drawing.Point(103, 108)
        Me.ComboboxReceiveFromType.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboboxReceiveFromType.Name = "ComboboxReceiveFromType"
        Me.ComboboxReceiveFromType.Size = New System.Drawing.Size(99, 21)
        Me.ComboboxReceiveFromType.Sorted = True
        Me.ComboboxReceiveFromType.TabIndex = 1039
        '
        'LabelFlightCon1VQ
        '
        Me.LabelFlightCon1VQ.AutoSize = True
        Me.LabelFlightCon1VQ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightCon1VQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightCon1VQ.Location = New System.Drawing.Point(303, 271)
        Me.LabelFlightCon1VQ.Name = "LabelFlightCon1VQ"
        Me.LabelFlightCon1VQ.Size = New System.Drawing.Size(22, 13)
        Me.LabelFlightCon1VQ.TabIndex = 1037
        Me.LabelFlightCon1VQ.Text = "VQ"
        Me.LabelFlightCon1VQ.Visible = False
        '
        'LabelFlightNoVQ
        '
        Me.LabelFlightNoVQ.AutoSize = True
        Me.LabelFlightNoVQ.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightNoVQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightNoVQ.Location = New System.Drawing.Point(302, 216)
        Me.LabelFlightNoVQ.Name = "LabelFlightNoVQ"
        Me.LabelFlightNoVQ.Size = New System.Drawing.Size(22, 13)
        Me.LabelFlightNoVQ.TabIndex = 1036
        Me.LabelFlightNoVQ.Text = "VQ"
        Me.LabelFlightNoVQ.Visible = False
        '
        'TextBoxFlightCon2
        '
        Me.TextBoxFlightCon2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFlightCon2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFlightCon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFlightCon2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxFlightCon2.Location = New System.Drawing.Point(476, 267)
        Me.TextBoxFlightCon2.Name = "TextBoxFlightCon2"
        Me.TextBoxFlightCon2.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxFlightCon2.TabIndex = 1034
        Me.TextBoxFlightCon2.Visible = False
        '
        'TextBoxFlightCon1
        '
        Me.TextBoxFlightCon1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFlightCon1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFlightCon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFlightCon1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxFlightCon1.Location = New System.Drawing.Point(328, 267)
        Me.TextBoxFlightCon1.Name = "TextBoxFlightCon1"
        Me.TextBoxFlightCon1.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxFlightCon1.TabIndex = 1032
        Me.TextBoxFlightCon1.Visible = False
        '
        'LabelFlightCon1
        '
        Me.LabelFlightCon1.AutoSize = True
        Me.LabelFlightCon1.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightCon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightCon1.Location = New System.Drawing.Point(229, 270)
        Me.LabelFlightCon1.Name = "LabelFlightCon1"
        Me.LabelFlightCon1.Size = New System.Drawing.Size(66, 13)
        Me.LabelFlightCon1.TabIndex = 1033
        Me.LabelFlightCon1.Text = "Flight Con. 1"
        Me.LabelFlightCon1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBoxLocation)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.ComboBoxBranch)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(4, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 36)
        Me.GroupBox1.TabIndex = 1031
        Me.GroupBox1.TabStop = False
        '
        'ComboBoxLocation
        '
        Me.ComboBoxLocation.Enabled = False
        Me.ComboBoxLocation.FormattingEnabled = True
        Me.ComboBoxLocation.Location = New System.Drawing.Point(284, 10)
        Me.ComboBoxLocation.Name = "ComboBoxLocation"
        Me.ComboBoxLocation.Size = New System.Drawing.Size(266, 21)
        Me.ComboBoxLocation.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(272, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 16)
        Me.Label12.TabIndex = 842
        Me.Label12.Text = "*"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(1, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 13)
        Me.Label22.TabIndex = 782
        Me.Label22.Text = "Branch:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label21.Location = New System.Drawing.Point(229, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 783
        Me.Label21.Text = "Location"
        '
        'ComboBoxBranch
        '
        Me.ComboBoxBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBranch.Enabled = False
        Me.ComboBoxBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxBranch.FormattingEnabled = True
        Me.ComboBoxBranch.Location = New System.Drawing.Point(99, 10)
        Me.ComboBoxBranch.Name = "ComboBoxBranch"
        Me.ComboBoxBranch.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxBranch.Sorted = True
        Me.ComboBoxBranch.TabIndex = 4
        '
        'CashPayment
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CashPayment.DefaultCellStyle = DataGridViewCellStyle1
        Me.CashPayment.HeaderText = "Cash Amount"
        Me.CashPayment.MinimumWidth = 6
        Me.CashPayment.Name = "CashPayment"
        Me.CashPayment.ReadOnly = True
        Me.CashPayment.Width = 80
        '
        'ButtonPrepareVoidRequest
        '
        Me.ButtonPrepareVoidRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrepareVoidRequest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonPrepareVoidRequest.Location = New System.Drawing.Point(959, 14)
        Me.ButtonPrepareVoidRequest.Name = "ButtonPrepareVoidRequest"
        Me.ButtonPrepareVoidRequest.Size = New System.Drawing.Size(144, 24)
        Me.ButtonPrepareVoidRequest.TabIndex = 1030
        Me.ButtonPrepareVoidRequest.Text = "Prepare Void Request"
        Me.ButtonPrepareVoidRequest.UseVisualStyleBackColor = False
        '
        'ButtonClearForm
        '
        Me.ButtonClearForm.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonClearForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClearForm.Location = New System.Drawing.Point(467, 19)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Size = New System.Drawing.Size(93, 25)
        Me.ButtonClearForm.TabIndex = 1029
        Me.ButtonClearForm.Text = "Clear Form"
        Me.ButtonClearForm.UseVisualStyleBackColor = False
        '
        'ComboBoxCopies
        '
        Me.ComboBoxCopies.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxCopies.BackColor = System.Drawing.Color.White
        Me.ComboBoxCopies.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBoxCopies.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCopies.FormattingEnabled = True
        Me.ComboBoxCopies.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBoxCopies.Location = New System.Drawing.Point(425, 515)
        Me.ComboBoxCopies.Name = "ComboBoxCopies"
        Me.ComboBoxCopies.Size = New System.Drawing.Size(45, 24)
        Me.ComboBoxCopies.TabIndex = 1027
        Me.ComboBoxCopies.Text = "1"
        '
        'LabelCopies
        '
        Me.LabelCopies.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCopies.AutoSize = True
        Me.LabelCopies.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopies.Location = New System.Drawing.Point(384, 521)
        Me.LabelCopies.Name = "LabelCopies"
        Me.LabelCopies.Size = New System.Drawing.Size(39, 13)
        Me.LabelCopies.TabIndex = 1028
        Me.LabelCopies.Text = "Copies"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(414, 329)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(51, 13)
        Me.Label37.TabIndex = 1026
        Me.Label37.Text = "Payment:"
        '
        'LabelBill
        '
        Me.LabelBill.AutoSize = True
        Me.LabelBill.Location = New System.Drawing.Point(414, 301)
        Me.LabelBill.Name = "LabelBill"
        Me.LabelBill.Size = New System.Drawing.Size(23, 13)
        Me.LabelBill.TabIndex = 1025
        Me.LabelBill.Text = "Bill:"
        '
        'LabelDueAmount
        '
        Me.LabelDueAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelDueAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDueAmount.Location = New System.Drawing.Point(476, 294)
        Me.LabelDueAmount.Name = "LabelDueAmount"
        Me.LabelDueAmount.Size = New System.Drawing.Size(83, 23)
        Me.LabelDueAmount.TabIndex = 1024
        Me.LabelDueAmount.Text = "0"
        Me.LabelDueAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBoxDisplayReport
        '
        Me.CheckBoxDisplayReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxDisplayReport.AutoSize = True
        Me.CheckBoxDisplayReport.Location = New System.Drawing.Point(574, 519)
        Me.CheckBoxDisplayReport.Name = "CheckBoxDisplayReport"
        Me.CheckBoxDisplayReport.Size = New System.Drawing.Size(88, 17)
        Me.CheckBoxDisplayReport.TabIndex = 1023
        Me.CheckBoxDisplayReport.Text = "Show Report"
        Me.CheckBoxDisplayReport.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBoxDisplayReport.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(86, 298)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 16)
        Me.Label36.TabIndex = 1022
        Me.Label36.Text = "*"
        '
        'LabelWeightM
        '
        Me.LabelWeightM.AutoSize = True
        Me.LabelWeightM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelWeightM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWeightM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelWeightM.Location = New System.Drawing.Point(452, 241)
        Me.LabelWeightM.Name = "LabelWeightM"
        Me.LabelWeightM.Size = New System.Drawing.Size(14, 16)
        Me.LabelWeightM.TabIndex = 1021
        Me.LabelWeightM.Text = "*"
        Me.LabelWeightM.Visible = False
        '
        'LabelDESTM
        '
        Me.LabelDESTM.AutoSize = True
        Me.LabelDESTM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelDESTM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDESTM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelDESTM.Location = New System.Drawing.Point(310, 241)
        Me.LabelDESTM.Name = "LabelDESTM"
        Me.LabelDESTM.Size = New System.Drawing.Size(14, 16)
        Me.LabelDESTM.TabIndex = 1020
        Me.LabelDESTM.Text = "*"
        Me.LabelDESTM.Visible = False
        '
        'LabelPNRM
        '
        Me.LabelPNRM.AutoSize = True
        Me.LabelPNRM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelPNRM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPNRM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelPNRM.Location = New System.Drawing.Point(86, 215)
        Me.LabelPNRM.Name = "LabelPNRM"
        Me.LabelPNRM.Size = New System.Drawing.Size(14, 16)
        Me.LabelPNRM.TabIndex = 1019
        Me.LabelPNRM.Text = "*"
        Me.LabelPNRM.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(88, 111)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 16)
        Me.Label31.TabIndex = 1018
        Me.Label31.Text = "*"
        '
        'LabelFlightNumberM
        '
        Me.LabelFlightNumberM.AutoSize = True
        Me.LabelFlightNumberM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightNumberM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightNumberM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelFlightNumberM.Location = New System.Drawing.Point(260, 217)
        Me.LabelFlightNumberM.Name = "LabelFlightNumberM"
        Me.LabelFlightNumberM.Size = New System.Drawing.Size(14, 16)
        Me.LabelFlightNumberM.TabIndex = 1017
        Me.LabelFlightNumberM.Text = "*"
        Me.LabelFlightNumberM.Visible = False
        '
        'LabelFlightNumber
        '
        Me.LabelFlightNumber.AutoSize = True
        Me.LabelFlightNumber.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightNumber.Location = New System.Drawing.Point(229, 216)
        Me.LabelFlightNumber.Name = "LabelFlightNumber"
        Me.LabelFlightNumber.Size = New System.Drawing.Size(32, 13)
        Me.LabelFlightNumber.TabIndex = 1016
        Me.LabelFlightNumber.Text = "Flight"
        Me.LabelFlightNumber.Visible = False
        '
        'LabelTicketM
        '
        Me.LabelTicketM.AutoSize = True
        Me.LabelTicketM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelTicketM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTicketM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelTicketM.Location = New System.Drawing.Point(86, 190)
        Me.LabelTicketM.Name = "LabelTicketM"
        Me.LabelTicketM.Size = New System.Drawing.Size(14, 16)
        Me.LabelTicketM.TabIndex = 1015
        Me.LabelTicketM.Text = "*"
        Me.LabelTicketM.Visible = False
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "EntryBy"
        Me.EntryBy.MinimumWidth = 6
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'PNR
        '
        Me.PNR.HeaderText = "PNR"
        Me.PNR.MinimumWidth = 6
        Me.PNR.Name = "PNR"
        Me.PNR.ReadOnly = True
        Me.PNR.Visible = False
        Me.PNR.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'OtherPayment
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OtherPayment.DefaultCellStyle = DataGridViewCellStyle2
        Me.OtherPayment.HeaderText = "Other Amount"
        Me.OtherPayment.MinimumWidth = 6
        Me.OtherPayment.Name = "OtherPayment"
        Me.OtherPayment.ReadOnly = True
        '
        'LabelORGM
        '
        Me.LabelORGM.AutoSize = True
        Me.LabelORGM.BackColor = System.Drawing.SystemColors.Control
        Me.LabelORGM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelORGM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelORGM.Location = New System.Drawing.Point(86, 241)
        Me.LabelORGM.Name = "LabelORGM"
        Me.LabelORGM.Size = New System.Drawing.Size(14, 16)
        Me.LabelORGM.TabIndex = 1014
        Me.LabelORGM.Text = "*"
        Me.LabelORGM.Visible = False
        '
        'PSSRefNo
        '
        Me.PSSRefNo.HeaderText = "PSSRefNo"
        Me.PSSRefNo.Name = "PSSRefNo"
        Me.PSSRefNo.ReadOnly = True
        '
        'ButtonExcessBaggage
        '
        Me.ButtonExcessBaggage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonExcessBaggage.Location = New System.Drawing.Point(827, 44)
        Me.ButtonExcessBaggage.Name = "ButtonExcessBaggage"
        Me.ButtonExcessBaggage.Size = New System.Drawing.Size(132, 24)
        Me.ButtonExcessBaggage.TabIndex = 1008
        Me.ButtonExcessBaggage.Text = "&Excess Baggage Report"
        Me.ButtonExcessBaggage.Visible = False
        '
        'LabelKG
        '
        Me.LabelKG.AutoSize = True
        Me.LabelKG.Location = New System.Drawing.Point(538, 243)
        Me.LabelKG.Name = "LabelKG"
        Me.LabelKG.Size = New System.Drawing.Size(23, 13)
        Me.LabelKG.TabIndex = 1007
        Me.LabelKG.Text = "Kg."
        Me.LabelKG.Visible = False
        '
        'LabelWeight
        '
        Me.LabelWeight.AutoSize = True
        Me.LabelWeight.Location = New System.Drawing.Point(414, 243)
        Me.LabelWeight.Name = "LabelWeight"
        Me.LabelWeight.Size = New System.Drawing.Size(41, 13)
        Me.LabelWeight.TabIndex = 1006
        Me.LabelWeight.Text = "Weight"
        Me.LabelWeight.Visible = False
        '
        'TextBoxExcessWeight
        '
        Me.TextBoxExcessWeight.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxExcessWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExcessWeight.Location = New System.Drawing.Point(476, 239)
        Me.TextBoxExcessWeight.Name = "TextBoxExcessWeight"
        Me.TextBoxExcessWeight.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxExcessWeight.TabIndex = 969
        Me.TextBoxExcessWeight.Visible = False
        '
        'ComboBoxORG
        '
        Me.ComboBoxORG.FormattingEnabled = True
        Me.ComboBoxORG.Location = New System.Drawing.Point(103, 239)
        Me.ComboBoxORG.Name = "ComboBoxORG"
        Me.ComboBoxORG.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxORG.TabIndex = 967
        Me.ComboBoxORG.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Details"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Payment Method"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'TextBoxReceiveFromContact
        '
        Me.TextBoxReceiveFromContact.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiveFromContact.Location = New System.Drawing.Point(103, 135)
        Me.TextBoxReceiveFromContact.Multiline = True
        Me.TextBoxReceiveFromContact.Name = "TextBoxReceiveFromContact"
        Me.TextBoxReceiveFromContact.Size = New System.Drawing.Size(187, 20)
        Me.TextBoxReceiveFromContact.TabIndex = 961
        '
        'LabelTicket
        '
        Me.LabelTicket.AutoSize = True
        Me.LabelTicket.Location = New System.Drawing.Point(5, 191)
        Me.LabelTicket.Name = "LabelTicket"
        Me.LabelTicket.Size = New System.Drawing.Size(77, 13)
        Me.LabelTicket.TabIndex = 1009
        Me.LabelTicket.Text = "Ticket Number"
        Me.LabelTicket.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "PaymentFor"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "MembershipOf"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Receive Date"
        Me.CalendarColumn1.MinimumWidth = 6
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Member ID"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'Branch
        '
        Me.Branch.HeaderText = "Branch"
        Me.Branch.Name = "Branch"
        Me.Branch.ReadOnly = True
        '
        'FlightNumber
        '
        Me.FlightNumber.HeaderText = "Flight Number"
        Me.FlightNumber.MinimumWidth = 6
        Me.FlightNumber.Name = "FlightNumber"
        Me.FlightNumber.ReadOnly = True
        Me.FlightNumber.Visible = False
        Me.FlightNumber.Width = 125
        '
        'Note
        '
        Me.Note.HeaderText = "Note"
        Me.Note.MinimumWidth = 6
        Me.Note.Name = "Note"
        Me.Note.ReadOnly = True
        Me.Note.Width = 125
        '
        'OtherPaymentDetails
        '
        Me.OtherPaymentDetails.HeaderText = "Details"
        Me.OtherPaymentDetails.MinimumWidth = 6
        Me.OtherPaymentDetails.Name = "OtherPaymentDetails"
        Me.OtherPaymentDetails.ReadOnly = True
        Me.OtherPaymentDetails.Width = 125
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(6, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(255, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'DateTimePickerFlightDate
        '
        Me.DateTimePickerFlightDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerFlightDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerFlightDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFlightDate.Location = New System.Drawing.Point(475, 212)
        Me.DateTimePickerFlightDate.Name = "DateTimePickerFlightDate"
        Me.DateTimePickerFlightDate.Size = New System.Drawing.Size(85, 22)
        Me.DateTimePickerFlightDate.TabIndex = 966
        Me.DateTimePickerFlightDate.Visible = False
        '
        'TextBoxTicketNo
        '
        Me.TextBoxTicketNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTicketNo.Location = New System.Drawing.Point(103, 187)
        Me.TextBoxTicketNo.Name = "TextBoxTicketNo"
        Me.TextBoxTicketNo.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxTicketNo.TabIndex = 963
        Me.TextBoxTicketNo.Visible = False
        '
        'OtherPaymentMethod
        '
        Me.OtherPaymentMethod.HeaderText = "Payment Method"
        Me.OtherPaymentMethod.MinimumWidth = 6
        Me.OtherPaymentMethod.Name = "OtherPaymentMethod"
        Me.OtherPaymentMethod.ReadOnly = True
        Me.OtherPaymentMethod.Width = 125
        '
        'LabelDEST
        '
        Me.LabelDEST.AutoSize = True
        Me.LabelDEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LabelDEST.Location = New System.Drawing.Point(229, 243)
        Me.LabelDEST.Name = "LabelDEST"
        Me.LabelDEST.Size = New System.Drawing.Size(36, 13)
        Me.LabelDEST.TabIndex = 1005
        Me.LabelDEST.Text = "DEST"
        Me.LabelDEST.Visible = False
        '
        'ComboBoxDEST
        '
        Me.ComboBoxDEST.FormattingEnabled = True
        Me.ComboBoxDEST.Location = New System.Drawing.Point(328, 239)
        Me.ComboBoxDEST.Name = "ComboBoxDEST"
        Me.ComboBoxDEST.Size = New System.Drawing.Size(84, 21)
        Me.ComboBoxDEST.TabIndex = 968
        Me.ComboBoxDEST.Visible = False
        '
        'ReceiptNo
        '
        Me.ReceiptNo.HeaderText = "Receipt No"
        Me.ReceiptNo.MinimumWidth = 6
        Me.ReceiptNo.Name = "ReceiptNo"
        Me.ReceiptNo.ReadOnly = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 139)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 1010
        Me.Label19.Text = "Contact"
        '
        'ReceiveDate
        '
        Me.ReceiveDate.HeaderText = "Receive Date"
        Me.ReceiveDate.MinimumWidth = 6
        Me.ReceiveDate.Name = "ReceiveDate"
        Me.ReceiveDate.ReadOnly = True
        Me.ReceiveDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ReceiveDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GroupBoxChequeDetails
        '
        Me.GroupBoxChequeDetails.Controls.Add(Me.ComboBoxBankBranch)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelBankBranch)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelAuthorizationCode)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxAuthorizationCode)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart4)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardPart3)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart3)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardPart2)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart2)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardPart1)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelCardNo)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxBankCardPart1)
        Me.GroupBoxChequeDetails.Controls.Add(Me.ComboBoxBank)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelChequeNo)
        Me.GroupBoxChequeDetails.Controls.Add(Me.TextBoxChequeNo)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelChequeDate)
        Me.GroupBoxChequeDetails.Controls.Add(Me.LabelBankName)
        Me.GroupBoxChequeDetails.Controls.Add(Me.DateTimePickerChequeDate)
        Me.GroupBoxChequeDetails.Enabled = False
        Me.GroupBoxChequeDetails.Location = New System.Drawing.Point(102, 346)
        Me.GroupBoxChequeDetails.Name = "GroupBoxChequeDetails"
        Me.GroupBoxChequeDetails.Size = New System.Drawing.Size(457, 92)
        Me.GroupBoxChequeDetails.TabIndex = 1003
        Me.GroupBoxChequeDetails.TabStop = False
        '
        'ComboBoxBankBranch
        '
        Me.ComboBoxBankBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBankBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBankBranch.FormattingEnabled = True
        Me.ComboBoxBankBranch.Location = New System.Drawing.Point(323, 38)
        Me.ComboBoxBankBranch.Name = "ComboBoxBankBranch"
        Me.ComboBoxBankBranch.Size = New System.Drawing.Size(125, 21)
        Me.ComboBoxBankBranch.Sorted = True
        Me.ComboBoxBankBranch.TabIndex = 812
        '
        'LabelBankBranch
        '
        Me.LabelBankBranch.AutoSize = True
        Me.LabelBankBranch.Location = New System.Drawing.Point(281, 41)
        Me.LabelBankBranch.Name = "LabelBankBranch"
        Me.LabelBankBranch.Size = New System.Drawing.Size(44, 13)
        Me.LabelBankBranch.TabIndex = 811
        Me.LabelBankBranch.Text = "Branch:"
        '
        'LabelAuthorizationCode
        '
        Me.LabelAuthorizationCode.AutoSize = True
        Me.LabelAuthorizationCode.Location = New System.Drawing.Point(313, 18)
        Me.LabelAuthorizationCode.Name = "LabelAuthorizationCode"
        Me.LabelAuthorizationCode.Size = New System.Drawing.Size(55, 13)
        Me.LabelAuthorizationCode.TabIndex = 810
        Me.LabelAuthorizationCode.Text = "Code No.:"
        '
        'TextBoxAuthorizationCode
        '
        Me.TextBoxAuthorizationCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAuthorizationCode.Location = New System.Drawing.Point(370, 14)
        Me.TextBoxAuthorizationCode.Name = "TextBoxAuthorizationCode"
        Me.TextBoxAuthorizationCode.Size = New System.Drawing.Size(78, 20)
        Me.TextBoxAuthorizationCode.TabIndex = 22
        '
        'TextBoxBankCardPart4
        '
        Me.TextBoxBankCardPart4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart4.Location = New System.Drawing.Point(267, 14)
        Me.TextBoxBankCardPart4.MaxLength = 4
        Me.TextBoxBankCardPart4.Name = "TextBoxBankCardPart4"
        Me.TextBoxBankCardPart4.Size = New System.Drawing.Size(42, 20)
        Me.TextBoxBankCardPart4.TabIndex = 21
        '
        'LabelCardPart3
        '
        Me.LabelCardPart3.AutoSize = True
        Me.LabelCardPart3.Location = New System.Drawing.Point(250, 18)
        Me.LabelCardPart3.Name = "LabelCardPart3"
        Me.LabelCardPart3.Size = New System.Drawing.Size(10, 13)
        Me.LabelCardPart3.TabIndex = 327
        Me.LabelCardPart3.Text = "-"
        '
        'TextBoxBankCardPart3
        '
        Me.TextBoxBankCardPart3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart3.Enabled = False
        Me.TextBoxBankCardPart3.Location = New System.Drawing.Point(205, 14)
        Me.TextBoxBankCardPart3.MaxLength = 4
        Me.TextBoxBankCardPart3.Name = "TextBoxBankCardPart3"
        Me.TextBoxBankCardPart3.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxBankCardPart3.TabIndex = 326
        '
        'LabelCardPart2
        '
        Me.LabelCardPart2.AutoSize = True
        Me.LabelCardPart2.Location = New System.Drawing.Point(191, 18)
        Me.LabelCardPart2.Name = "LabelCardPart2"
        Me.LabelCardPart2.Size = New System.Drawing.Size(10, 13)
        Me.LabelCardPart2.TabIndex = 325
        Me.LabelCardPart2.Text = "-"
        '
        'TextBoxBankCardPart2
        '
        Me.TextBoxBankCardPart2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart2.Enabled = False
        Me.TextBoxBankCardPart2.Location = New System.Drawing.Point(147, 14)
        Me.TextBoxBankCardPart2.MaxLength = 4
        Me.TextBoxBankCardPart2.Name = "TextBoxBankCardPart2"
        Me.TextBoxBankCardPart2.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxBankCardPart2.TabIndex = 324
        '
        'LabelCardPart1
        '
        Me.LabelCardPart1.AutoSize = True
        Me.LabelCardPart1.Location = New System.Drawing.Point(131, 18)
        Me.LabelCardPart1.Name = "LabelCardPart1"
        Me.LabelCardPart1.Size = New System.Drawing.Size(10, 13)
        Me.LabelCardPart1.TabIndex = 323
        Me.LabelCardPart1.Text = "-"
        '
        'LabelCardNo
        '
        Me.LabelCardNo.AutoSize = True
        Me.LabelCardNo.Location = New System.Drawing.Point(2, 17)
        Me.LabelCardNo.Name = "LabelCardNo"
        Me.LabelCardNo.Size = New System.Drawing.Size(72, 13)
        Me.LabelCardNo.TabIndex = 321
        Me.LabelCardNo.Text = "Card Number:"
        '
        'TextBoxBankCardPart1
        '
        Me.TextBoxBankCardPart1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBankCardPart1.Location = New System.Drawing.Point(88, 14)
        Me.TextBoxBankCardPart1.MaxLength = 4
        Me.TextBoxBankCardPart1.Name = "TextBoxBankCardPart1"
        Me.TextBoxBankCardPart1.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxBankCardPart1.TabIndex = 20
        '
        'ComboBoxBank
        '
        Me.ComboBoxBank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBank.FormattingEnabled = True
        Me.ComboBoxBank.Location = New System.Drawing.Point(88, 38)
        Me.ComboBoxBank.Name = "ComboBoxBank"
        Me.ComboBoxBank.Size = New System.Drawing.Size(191, 21)
        Me.ComboBoxBank.Sorted = True
        Me.ComboBoxBank.TabIndex = 23
        '
        'LabelChequeNo
        '
        Me.LabelChequeNo.AutoSize = True
        Me.LabelChequeNo.Location = New System.Drawing.Point(2, 66)
        Me.LabelChequeNo.Name = "LabelChequeNo"
        Me.LabelChequeNo.Size = New System.Drawing.Size(80, 13)
        Me.LabelChequeNo.TabIndex = 304
        Me.LabelChequeNo.Text = "Cheque/ID No:"
        Me.LabelChequeNo.Visible = False
        '
        'TextBoxChequeNo
        '
        Me.TextBoxChequeNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChequeNo.Location = New System.Drawing.Point(88, 63)
        Me.TextBoxChequeNo.Name = "TextBoxChequeNo"
        Me.TextBoxChequeNo.Size = New System.Drawing.Size(191, 20)
        Me.TextBoxChequeNo.TabIndex = 24
        Me.TextBoxChequeNo.Visible = False
        '
        'LabelChequeDate
        '
        Me.LabelChequeDate.AutoSize = True
        Me.LabelChequeDate.Location = New System.Drawing.Point(281, 67)
        Me.LabelChequeDate.Name = "LabelChequeDate"
        Me.LabelChequeDate.Size = New System.Drawing.Size(33, 13)
        Me.LabelChequeDate.TabIndex = 320
        Me.LabelChequeDate.Text = "Date:"
        Me.LabelChequeDate.Visible = False
        '
        'LabelBankName
        '
        Me.LabelBankName.AutoSize = True
        Me.LabelBankName.Location = New System.Drawing.Point(2, 42)
        Me.LabelBankName.Name = "LabelBankName"
        Me.LabelBankName.Size = New System.Drawing.Size(66, 13)
        Me.LabelBankName.TabIndex = 318
        Me.LabelBankName.Text = "Bank Name:"
        Me.LabelBankName.Visible = False
        '
        'DateTimePickerChequeDate
        '
        Me.DateTimePickerChequeDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerChequeDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerChequeDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerChequeDate.Location = New System.Drawing.Point(323, 62)
        Me.DateTimePickerChequeDate.Name = "DateTimePickerChequeDate"
        Me.DateTimePickerChequeDate.Size = New System.Drawing.Size(125, 22)
        Me.DateTimePickerChequeDate.TabIndex = 25
        Me.DateTimePickerChequeDate.Visible = False
        '
        'ReceiveFromType
        '
        Me.ReceiveFromType.HeaderText = "Type"
        Me.ReceiveFromType.MinimumWidth = 6
        Me.ReceiveFromType.Name = "ReceiveFromType"
        Me.ReceiveFromType.ReadOnly = True
        Me.ReceiveFromType.Width = 60
        '
        'ReceiveFromID
        '
        Me.ReceiveFromID.HeaderText = "ID"
        Me.ReceiveFromID.Name = "ReceiveFromID"
        Me.ReceiveFromID.ReadOnly = True
        '
        'InvoiceNumber
        '
        Me.InvoiceNumber.HeaderText = "Invoice Number"
        Me.InvoiceNumber.MinimumWidth = 6
        Me.InvoiceNumber.Name = "InvoiceNumber"
        Me.InvoiceNumber.ReadOnly = True
        Me.InvoiceNumber.Width = 125
        '
        'ReceiveFrom
        '
        Me.ReceiveFrom.HeaderText = "Name"
        Me.ReceiveFrom.MinimumWidth = 6
        Me.ReceiveFrom.Name = "ReceiveFrom"
        Me.ReceiveFrom.ReadOnly = True
        Me.ReceiveFrom.Width = 200
        '
        'LabelTotalAmount
        '
        Me.LabelTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTotalAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalAmount.Location = New System.Drawing.Point(476, 321)
        Me.LabelTotalAmount.Name = "LabelTotalAmount"
        Me.LabelTotalAmount.Size = New System.Drawing.Size(83, 23)
        Me.LabelTotalAmount.TabIndex = 1013
        Me.LabelTotalAmount.Text = "0"
        Me.LabelTotalAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBoxReceiveFrom
        '
        Me.ComboBoxReceiveFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReceiveFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReceiveFrom.FormattingEnabled = True
        Me.ComboBoxReceiveFrom.Location = New System.Drawing.Point(205, 108)
        Me.ComboBoxReceiveFrom.Name = "ComboBoxReceiveFrom"
        Me.ComboBoxReceiveFrom.Size = New System.Drawing.Size(266, 21)
        Me.ComboBoxReceiveFrom.Sorted = True
        Me.ComboBoxReceiveFrom.TabIndex = 960
        '
        'LabelReceiveFrom
        '
        Me.LabelReceiveFrom.AutoSize = True
        Me.LabelReceiveFrom.Location = New System.Drawing.Point(5, 112)
        Me.LabelReceiveFrom.Name = "LabelReceiveFrom"
        Me.LabelReceiveFrom.Size = New System.Drawing.Size(85, 13)
        Me.LabelReceiveFrom.TabIndex = 992
        Me.LabelReceiveFrom.Text = "Customer Name:"
        '
        'ComboBoxReceiptSample
        '
        Me.ComboBoxReceiptSample.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReceiptSample.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReceiptSample.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReceiptSample.Enabled = False
        Me.ComboBoxReceiptSample.FormattingEnabled = True
        Me.ComboBoxReceiptSample.Items.AddRange(New Object() {"Invoice Collection"})
        Me.ComboBoxReceiptSample.Location = New System.Drawing.Point(103, 19)
        Me.ComboBoxReceiptSample.Name = "ComboBoxReceiptSample"
        Me.ComboBoxReceiptSample.Size = New System.Drawing.Size(287, 21)
        Me.ComboBoxReceiptSample.Sorted = True
        Me.ComboBoxReceiptSample.TabIndex = 958
        '
        'TextBoxCashPayment
        '
        Me.TextBoxCashPayment.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxCashPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCashPayment.Location = New System.Drawing.Point(328, 297)
        Me.TextBoxCashPayment.Name = "TextBoxCashPayment"
        Me.TextBoxCashPayment.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxCashPayment.TabIndex = 971
        Me.TextBoxCashPayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(229, 301)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 991
        Me.Label8.Text = "Cash Amount"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 990
        Me.Label2.Text = "Receipt Sample:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 989
        Me.Label1.Text = "Other Payment"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(567, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(537, 2)
        Me.Label16.TabIndex = 988
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(644, 45)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(112, 22)
        Me.DateTimePickerDateTo.TabIndex = 986
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(569, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 16)
        Me.Label13.TabIndex = 985
        Me.Label13.Text = "Date To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(644, 19)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(112, 22)
        Me.DateTimePickerDateFrom.TabIndex = 984
        '
        'ButtonShow
        '
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(761, 44)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(66, 24)
        Me.ButtonShow.TabIndex = 987
        Me.ButtonShow.Text = "&Show All"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(569, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 983
        Me.Label3.Text = "Date From"
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(572, 103)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(246, 24)
        Me.Label17.TabIndex = 982
        Me.Label17.Text = "Collections"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(229, 328)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(43, 13)
        Me.Label23.TabIndex = 1012
        Me.Label23.Text = "Amount"
        '
        'ComboBoxOtherPaymentMethod
        '
        Me.ComboBoxOtherPaymentMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOtherPaymentMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxOtherPaymentMethod.FormattingEnabled = True
        Me.ComboBoxOtherPaymentMethod.Location = New System.Drawing.Point(103, 324)
        Me.ComboBoxOtherPaymentMethod.Name = "ComboBoxOtherPaymentMethod"
        Me.ComboBoxOtherPaymentMethod.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxOtherPaymentMethod.TabIndex = 972
        '
        'TextBoxOtherPayment
        '
        Me.TextBoxOtherPayment.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxOtherPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOtherPayment.Enabled = False
        Me.TextBoxOtherPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxOtherPayment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxOtherPayment.Location = New System.Drawing.Point(328, 324)
        Me.TextBoxOtherPayment.Name = "TextBoxOtherPayment"
        Me.TextBoxOtherPayment.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxOtherPayment.TabIndex = 973
        Me.TextBoxOtherPayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelflightDate
        '
        Me.LabelflightDate.AutoSize = True
        Me.LabelflightDate.Location = New System.Drawing.Point(414, 217)
        Me.LabelflightDate.Name = "LabelflightDate"
        Me.LabelflightDate.Size = New System.Drawing.Size(33, 13)
        Me.LabelflightDate.TabIndex = 1011
        Me.LabelflightDate.Text = "Date:"
        Me.LabelflightDate.Visible = False
        '
        'LabelFlightCon2
        '
        Me.LabelFlightCon2.AutoSize = True
        Me.LabelFlightCon2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelFlightCon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFlightCon2.Location = New System.Drawing.Point(414, 270)
        Me.LabelFlightCon2.Name = "LabelFlightCon2"
        Me.LabelFlightCon2.Size = New System.Drawing.Size(62, 13)
        Me.LabelFlightCon2.TabIndex = 1035
        Me.LabelFlightCon2.Text = "Con. 2   VQ"
        Me.LabelFlightCon2.Visible = False
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(830, 89)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(267, 43)
        Me.GroupBoxSearch.TabIndex = 981
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'LabelID
        '
        Me.LabelID.AutoSize = True
        Me.LabelID.BackColor = System.Drawing.SystemColors.Control
        Me.LabelID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID.Location = New System.Drawing.Point(473, 112)
        Me.LabelID.Name = "LabelID"
        Me.LabelID.Size = New System.Drawing.Size(21, 13)
        Me.LabelID.TabIndex = 1038
        Me.LabelID.Text = "ID:"
        Me.LabelID.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Invoice Number"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'LabelPNR
        '
        Me.LabelPNR.AutoSize = True
        Me.LabelPNR.Location = New System.Drawing.Point(5, 217)
        Me.LabelPNR.Name = "LabelPNR"
        Me.LabelPNR.Size = New System.Drawing.Size(30, 13)
        Me.LabelPNR.TabIndex = 998
        Me.LabelPNR.Text = "PNR"
        Me.LabelPNR.Visible = False
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(103, 162)
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(187, 20)
        Me.TextBoxInvoiceNumber.TabIndex = 962
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "PNR"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'TextBoxReceiptSampleID
        '
        Me.TextBoxReceiptSampleID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiptSampleID.Enabled = False
        Me.TextBoxReceiptSampleID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReceiptSampleID.Location = New System.Drawing.Point(395, 19)
        Me.TextBoxReceiptSampleID.Name = "TextBoxReceiptSampleID"
        Me.TextBoxReceiptSampleID.Size = New System.Drawing.Size(42, 21)
        Me.TextBoxReceiptSampleID.TabIndex = 996
        Me.TextBoxReceiptSampleID.Text = "IC"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 475)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 995
        Me.Label7.Text = "Note"
        '
        'TextBoxNote
        '
        Me.TextBoxNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxNote.Location = New System.Drawing.Point(102, 467)
        Me.TextBoxNote.Multiline = True
        Me.TextBoxNote.Name = "TextBoxNote"
        Me.TextBoxNote.Size = New System.Drawing.Size(452, 32)
        Me.TextBoxNote.TabIndex = 975
        '
        'TextBoxPaymentMethodDetails
        '
        Me.TextBoxPaymentMethodDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPaymentMethodDetails.Location = New System.Drawing.Point(102, 443)
        Me.TextBoxPaymentMethodDetails.Name = "TextBoxPaymentMethodDetails"
        Me.TextBoxPaymentMethodDetails.Size = New System.Drawing.Size(452, 20)
        Me.TextBoxPaymentMethodDetails.TabIndex = 974
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 300)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 994
        Me.Label4.Text = "Currency:"
        '
        'ComboboxCurrency
        '
        Me.ComboboxCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboboxCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboboxCurrency.FormattingEnabled = True
        Me.ComboboxCurrency.Items.AddRange(New Object() {"BDT", "INR", "USD"})
        Me.ComboboxCurrency.Location = New System.Drawing.Point(103, 296)
        Me.ComboboxCurrency.Name = "ComboboxCurrency"
        Me.ComboboxCurrency.Size = New System.Drawing.Size(120, 21)
        Me.ComboboxCurrency.TabIndex = 970
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 993
        Me.Label5.Text = "Receive Date:"
        '
        'DateTimePickerReceiveDate
        '
        Me.DateTimePickerReceiveDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerReceiveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerReceiveDate.Location = New System.Drawing.Point(103, 47)
        Me.DateTimePickerReceiveDate.Name = "DateTimePickerReceiveDate"
        Me.DateTimePickerReceiveDate.Size = New System.Drawing.Size(121, 22)
        Me.DateTimePickerReceiveDate.TabIndex = 959
        '
        'LabelInvoiceNumber
        '
        Me.LabelInvoiceNumber.AutoSize = True
        Me.LabelInvoiceNumber.Location = New System.Drawing.Point(5, 166)
        Me.LabelInvoiceNumber.Name = "LabelInvoiceNumber"
        Me.LabelInvoiceNumber.Size = New System.Drawing.Size(82, 13)
        Me.LabelInvoiceNumber.TabIndex = 997
        Me.LabelInvoiceNumber.Text = "Invoice Number"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Flight Number"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(483, 513)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 29)
        Me.btnSave.TabIndex = 976
        Me.btnSave.Text = "&Save"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(1, 503)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(567, 3)
        Me.Label14.TabIndex = 979
        '
        'ButtonPrintMoneyReceipt
        '
        Me.ButtonPrintMoneyReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintMoneyReceipt.Location = New System.Drawing.Point(668, 515)
        Me.ButtonPrintMoneyReceipt.Name = "ButtonPrintMoneyReceipt"
        Me.ButtonPrintMoneyReceipt.Size = New System.Drawing.Size(99, 24)
        Me.ButtonPrintMoneyReceipt.TabIndex = 977
        Me.ButtonPrintMoneyReceipt.Text = "&Payment Receipt"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ReceiptNo, Me.ReceiveDate, Me.ReceiveFromType, Me.ReceiveFromID, Me.ReceiveFrom, Me.Branch, Me.PSSRefNo, Me.PNR, Me.Currency, Me.CashPayment, Me.OtherPayment, Me.OtherPaymentMethod, Me.EntryBy, Me.OtherPaymentDetails, Me.Note, Me.InvoiceNumber, Me.FlightNumber})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(574, 137)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(525, 368)
        Me.DataGridView1.TabIndex = 978
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label15.Location = New System.Drawing.Point(566, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 503)
        Me.Label15.TabIndex = 980
        '
        'PictureBoxMoneyReceiptBarcode
        '
        Me.PictureBoxMoneyReceiptBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxMoneyReceiptBarcode.BackColor = System.Drawing.Color.Lavender
        Me.PictureBoxMoneyReceiptBarcode.Location = New System.Drawing.Point(762, 15)
        Me.PictureBoxMoneyReceiptBarcode.Name = "PictureBoxMoneyReceiptBarcode"
        Me.PictureBoxMoneyReceiptBarcode.Size = New System.Drawing.Size(177, 22)
        Me.PictureBoxMoneyReceiptBarcode.TabIndex = 1000
        Me.PictureBoxMoneyReceiptBarcode.TabStop = False
        Me.PictureBoxMoneyReceiptBarcode.Visible = False
        '
        'ButtonPaymentCollectionReport
        '
        Me.ButtonPaymentCollectionReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPaymentCollectionReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ButtonPaymentCollectionReport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPaymentCollectionReport.Location = New System.Drawing.Point(959, 44)
        Me.ButtonPaymentCollectionReport.Name = "ButtonPaymentCollectionReport"
        Me.ButtonPaymentCollectionReport.Size = New System.Drawing.Size(144, 24)
        Me.ButtonPaymentCollectionReport.TabIndex = 999
        Me.ButtonPaymentCollectionReport.Text = "&User Wise Payment Report"
        '
        'TextBoxFlightNo
        '
        Me.TextBoxFlightNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFlightNo.Location = New System.Drawing.Point(328, 213)
        Me.TextBoxFlightNo.Name = "TextBoxFlightNo"
        Me.TextBoxFlightNo.Size = New System.Drawing.Size(84, 20)
        Me.TextBoxFlightNo.TabIndex = 965
        Me.TextBoxFlightNo.Visible = False
        '
        'TextBoxPNR
        '
        Me.TextBoxPNR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPNR.Location = New System.Drawing.Point(103, 213)
        Me.TextBoxPNR.Name = "TextBoxPNR"
        Me.TextBoxPNR.Size = New System.Drawing.Size(121, 20)
        Me.TextBoxPNR.TabIndex = 964
        Me.TextBoxPNR.Visible = False
        '
        'Airline_Payment_Collection_IC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1105, 544)
        Me.Controls.Add(Me.LabelORG)
        Me.Controls.Add(Me.TextBoxCode)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ComboboxReceiveFromType)
        Me.Controls.Add(Me.LabelFlightCon1VQ)
        Me.Controls.Add(Me.LabelFlightNoVQ)
        Me.Controls.Add(Me.TextBoxFlightCon2)
        Me.Controls.Add(Me.TextBoxFlightCon1)
        Me.Controls.Add(Me.LabelFlightCon1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonPrepareVoidRequest)
        Me.Controls.Add(Me.ButtonClearForm)
        Me.Controls.Add(Me.ComboBoxCopies)
        Me.Controls.Add(Me.LabelCopies)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.LabelBill)
        Me.Controls.Add(Me.LabelDueAmount)
        Me.Controls.Add(Me.CheckBoxDisplayReport)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.LabelWeightM)
        Me.Controls.Add(Me.LabelDESTM)
        Me.Controls.Add(Me.LabelPNRM)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.LabelFlightNumberM)
        Me.Controls.Add(Me.LabelFlightNumber)
        Me.Controls.Add(Me.LabelTicketM)
        Me.Controls.Add(Me.LabelORGM)
        Me.Controls.Add(Me.ButtonExcessBaggage)
        Me.Controls.Add(Me.LabelKG)
        Me.Controls.Add(Me.LabelWeight)
        Me.Controls.Add(Me.TextBoxExcessWeight)
        Me.Controls.Add(Me.ComboBoxORG)
        Me.Controls.Add(Me.TextBoxReceiveFromContact)
        Me.Controls.Add(Me.LabelTicket)
        Me.Controls.Add(Me.DateTimePickerFlightDate)
        Me.Controls.Add(Me.TextBoxTicketNo)
        Me.Controls.Add(Me.LabelDEST)
        Me.Controls.Add(Me.ComboBoxDEST)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.GroupBoxChequeDetails)
        Me.Controls.Add(Me.LabelTotalAmount)
        Me.Controls.Add(Me.ComboBoxReceiveFrom)
        Me.Controls.Add(Me.LabelReceiveFrom)
        Me.Controls.Add(Me.ComboBoxReceiptSample)
        Me.Controls.Add(Me.TextBoxCashPayment)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.ComboBoxOtherPaymentMethod)
        Me.Controls.Add(Me.TextBoxOtherPayment)
        Me.Controls.Add(Me.LabelflightDate)
        Me.Controls.Add(Me.LabelFlightCon2)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.LabelID)
        Me.Controls.Add(Me.LabelPNR)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.TextBoxReceiptSampleID)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxNote)
        Me.Controls.Add(Me.TextBoxPaymentMethodDetails)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboboxCurrency)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DateTimePickerReceiveDate)
        Me.Controls.Add(Me.LabelInvoiceNumber)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ButtonPrintMoneyReceipt)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBoxMoneyReceiptBarcode)
        Me.Controls.Add(Me.ButtonPaymentCollectionReport)
        Me.Controls.Add(Me.TextBoxFlightNo)
        Me.Controls.Add(Me.TextBoxPNR)
        Me.Name = "Airline_Payment_Collection_IC"
        Me.Text = "Airline_Payment_Collection_IC"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxChequeDetails.ResumeLayout(False)
        Me.GroupBoxChequeDetails.PerformLayout()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMoneyReceiptBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
