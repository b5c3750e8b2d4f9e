Partial Class BudgetBillGenerate
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxParticulars = New System.Windows.Forms.TextBox()
        Me.TextBoxInvoiceNo = New System.Windows.Forms.TextBox()
        Me.ButtonClearForm = New System.Windows.Forms.Button()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxBillAmount = New System.Windows.Forms.TextBox()
        Me.TextBoxReferenceNo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxSupplierID = New System.Windows.Forms.TextBox()
        Me.LabelBillNo = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ButtonPrintVoucher = New System.Windows.Forms.Button()
        Me.TextBoxGenratedBillNo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePickerReceiveDate = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxSupplier = New System.Windows.Forms.ComboBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelReceiveNo = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TextBoxBudgetBillReceiveNo = New System.Windows.Forms.TextBox()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ButtonSearch1 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBoxBillHeads = New System.Windows.Forms.ComboBox()
        Me.TextBoxNetAmount = New System.Windows.Forms.TextBox()
        Me.DataGridViewBillAccounts = New System.Windows.Forms.DataGridView()
        Me.dgvBillAccountName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBillFinancialCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBillAccountNameDisplay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBillAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewBills = New System.Windows.Forms.DataGridView()
        Me.BillHead = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillFinancialCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillAccountName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillAccountNameDisplay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonAddBill = New System.Windows.Forms.Button()
        Me.ButtonAddDeduction = New System.Windows.Forms.Button()
        Me.DataGridViewDeductions = New System.Windows.Forms.DataGridView()
        Me.DeductionHead = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeductionFinancialCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeductionAccountName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeductionAccountNameDisplay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeductionAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewDeductionAccounts = New System.Windows.Forms.DataGridView()
        Me.dgvDeductionAccountName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDeductionFinancialCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDeductionAccountNameDisplay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDeductionAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBoxDeductionHeads = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxBillNo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DateTimePickerBillDate = New System.Windows.Forms.DateTimePicker()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxVoidFor = New System.Windows.Forms.TextBox()
        Me.ButtonVoid = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxFinancialYear = New System.Windows.Forms.TextBox()
        Me.DateTimePickerFianancialYear = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBoxTokenNo = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DateTimePickerTokenDate = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DateTimePickerVoucherDate = New System.Windows.Forms.DateTimePicker()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxVoucherNo = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxTINNo = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxBINNo = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBoxBillFor = New System.Windows.Forms.ComboBox()
        Me.TextBoxBillFor = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxBillRefNo = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ButtonExpenseBill = New System.Windows.Forms.Button()
        Me.RadioButtonPage2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPage1 = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxProcessPaidReward = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxLastBill = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TextBoxExcessAllocation = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxReducedAllocation = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBoxReducedAllocationLetterNo = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBoxExcessAllocationLetterNo = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBoxLastBillBalance = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBoxRemarks2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxRemarks = New System.Windows.Forms.ComboBox()
        Me.ComboBoxRemarks2 = New System.Windows.Forms.ComboBox()
        Me.ButtonRemoveBillFor = New System.Windows.Forms.Button()
        Me.ButtonBillFor = New System.Windows.Forms.Button()
        Me.ButtonRemoveBudgetBillRemarks = New System.Windows.Forms.Button()
        Me.ButtonBudgetBillRemarks = New System.Windows.Forms.Button()
        Me.ButtonRemoveBudgetBillRemarks2 = New System.Windows.Forms.Button()
        Me.ButtonBudgetBillRemarks2 = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PictureBoxBillNumber = New System.Windows.Forms.PictureBox()
        Me.BillNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BudgetBillReceiveNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBillAmount1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillStatus = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.UpdateOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UpdateBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UpdateFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinancialYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TokenNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TokenDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VoucherNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VoucherDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TINNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BINNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillFor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BillRefNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProcessPaidReward = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastBill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastBillBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExcessAllocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExcessAllocationLetterNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReducedAllocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReducedAllocationLetterNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupplierName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewBillAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewBills, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewDeductions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewDeductionAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBoxBillNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 17)
        Me.Label4.TabIndex = 1139
        Me.Label4.Text = "Particulars"
        '
        'TextBoxParticulars
        '
        Me.TextBoxParticulars.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxParticulars.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxParticulars.Location = New System.Drawing.Point(125, 96)
        Me.TextBoxParticulars.Multiline = True
        Me.TextBoxParticulars.Name = "TextBoxParticulars"
        Me.TextBoxParticulars.Size = New System.Drawing.Size(718, 24)
        Me.TextBoxParticulars.TabIndex = 1138
        '
        'TextBoxInvoiceNo
        '
        Me.TextBoxInvoiceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvoiceNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInvoiceNo.Location = New System.Drawing.Point(653, 70)
        Me.TextBoxInvoiceNo.MaxLength = 100
        Me.TextBoxInvoiceNo.Name = "TextBoxInvoiceNo"
        Me.TextBoxInvoiceNo.Size = New System.Drawing.Size(190, 23)
        Me.TextBoxInvoiceNo.TabIndex = 1137
        '
        'ButtonClearForm
        '
        Me.ButtonClearForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearForm.Location = New System.Drawing.Point(1138, 643)
        Me.ButtonClearForm.Name = "ButtonClearForm"
        Me.ButtonClearForm.Size = New System.Drawing.Size(87, 31)
        Me.ButtonClearForm.TabIndex = 1140
        Me.ButtonClearForm.Text = "Clear Form"
        '
        'ButtonShow
        '
        Me.ButtonShow.Location = New System.Drawing.Point(1022, 12)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(69, 31)
        Me.ButtonShow.TabIndex = 1136
        Me.ButtonShow.Text = "Show"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Location = New System.Drawing.Point(856, 33)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(46, 13)
        Me.Label40.TabIndex = 1135
        Me.Label40.Text = "Date To"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Location = New System.Drawing.Point(856, 12)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 13)
        Me.Label39.TabIndex = 1134
        Me.Label39.Text = "Date From"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(931, 30)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(86, 22)
        Me.DTPTo.TabIndex = 1133
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(931, 6)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(86, 22)
        Me.DTPFrom.TabIndex = 1132
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(562, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 17)
        Me.Label8.TabIndex = 1131
        Me.Label8.Text = "Invoice No"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(270, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 20)
        Me.Label7.TabIndex = 1130
        Me.Label7.Text = "Bill"
        '
        'TextBoxBillAmount
        '
        Me.TextBoxBillAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBoxBillAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBillAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBillAmount.Location = New System.Drawing.Point(313, 130)
        Me.TextBoxBillAmount.MaxLength = 100
        Me.TextBoxBillAmount.Name = "TextBoxBillAmount"
        Me.TextBoxBillAmount.Size = New System.Drawing.Size(94, 26)
        Me.TextBoxBillAmount.TabIndex = 1129
        '
        'TextBoxReferenceNo
        '
        Me.TextBoxReferenceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReferenceNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReferenceNo.Location = New System.Drawing.Point(125, 70)
        Me.TextBoxReferenceNo.MaxLength = 100
        Me.TextBoxReferenceNo.Name = "TextBoxReferenceNo"
        Me.TextBoxReferenceNo.Size = New System.Drawing.Size(431, 23)
        Me.TextBoxReferenceNo.TabIndex = 1128
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 17)
        Me.Label6.TabIndex = 1127
        Me.Label6.Text = "Reference No."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(717, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 17)
        Me.Label5.TabIndex = 1126
        Me.Label5.Text = "ID"
        '
        'TextBoxSupplierID
        '
        Me.TextBoxSupplierID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSupplierID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSupplierID.Location = New System.Drawing.Point(745, 44)
        Me.TextBoxSupplierID.MaxLength = 100
        Me.TextBoxSupplierID.Name = "TextBoxSupplierID"
        Me.TextBoxSupplierID.Size = New System.Drawing.Size(98, 23)
        Me.TextBoxSupplierID.TabIndex = 1125
        '
        'LabelBillNo
        '
        Me.LabelBillNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelBillNo.AutoSize = True
        Me.LabelBillNo.Location = New System.Drawing.Point(863, 217)
        Me.LabelBillNo.Name = "LabelBillNo"
        Me.LabelBillNo.Size = New System.Drawing.Size(40, 13)
        Me.LabelBillNo.TabIndex = 1121
        Me.LabelBillNo.Text = "Bill No."
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(1231, 643)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(125, 31)
        Me.btnSave.TabIndex = 1109
        Me.btnSave.Text = "&Save"
        '
        'ButtonPrintVoucher
        '
        Me.ButtonPrintVoucher.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintVoucher.Location = New System.Drawing.Point(1027, 211)
        Me.ButtonPrintVoucher.Name = "ButtonPrintVoucher"
        Me.ButtonPrintVoucher.Size = New System.Drawing.Size(71, 24)
        Me.ButtonPrintVoucher.TabIndex = 1123
        Me.ButtonPrintVoucher.Text = "&Print Report"
        '
        'TextBoxGenratedBillNo
        '
        Me.TextBoxGenratedBillNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxGenratedBillNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxGenratedBillNo.Location = New System.Drawing.Point(922, 213)
        Me.TextBoxGenratedBillNo.Name = "TextBoxGenratedBillNo"
        Me.TextBoxGenratedBillNo.Size = New System.Drawing.Size(103, 20)
        Me.TextBoxGenratedBillNo.TabIndex = 1122
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(168, 576)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 20)
        Me.Label3.TabIndex = 1120
        Me.Label3.Text = "Remarks"
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRemarks.Location = New System.Drawing.Point(246, 603)
        Me.TextBoxRemarks.Multiline = True
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(598, 71)
        Me.TextBoxRemarks.TabIndex = 1119
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 17)
        Me.Label2.TabIndex = 1118
        Me.Label2.Text = "Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(179, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.TabIndex = 1117
        Me.Label1.Text = "Supplier"
        '
        'DateTimePickerReceiveDate
        '
        Me.DateTimePickerReceiveDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerReceiveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerReceiveDate.Location = New System.Drawing.Point(66, 44)
        Me.DateTimePickerReceiveDate.Name = "DateTimePickerReceiveDate"
        Me.DateTimePickerReceiveDate.Size = New System.Drawing.Size(97, 23)
        Me.DateTimePickerReceiveDate.TabIndex = 1116
        '
        'ComboBoxSupplier
        '
        Me.ComboBoxSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSupplier.FormattingEnabled = True
        Me.ComboBoxSupplier.Location = New System.Drawing.Point(251, 43)
        Me.ComboBoxSupplier.Name = "ComboBoxSupplier"
        Me.ComboBoxSupplier.Size = New System.Drawing.Size(384, 24)
        Me.ComboBoxSupplier.TabIndex = 1115
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(1093, 11)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(267, 43)
        Me.GroupBoxSearch.TabIndex = 1114
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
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
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label15.Location = New System.Drawing.Point(850, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(3, 275)
        Me.Label15.TabIndex = 1113
        '
        'LabelReceiveNo
        '
        Me.LabelReceiveNo.AutoSize = True
        Me.LabelReceiveNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReceiveNo.Location = New System.Drawing.Point(277, 11)
        Me.LabelReceiveNo.Name = "LabelReceiveNo"
        Me.LabelReceiveNo.Size = New System.Drawing.Size(93, 18)
        Me.LabelReceiveNo.TabIndex = 1111
        Me.LabelReceiveNo.Text = "Receive No.:"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BillNo, Me.BillDate, Me.BudgetBillReceiveNo, Me.dgvBillAmount1, Me.NetAmount, Me.Remarks, Me.EntryBy, Me.EntryOn, Me.BillStatus, Me.UpdateOn, Me.UpdateBy, Me.UpdateFor, Me.FinancialYear, Me.TokenNo, Me.TokenDate, Me.VoucherNo, Me.VoucherDate, Me.TINNo, Me.BINNo, Me.BillFor, Me.BillRefNo, Me.ProcessPaidReward, Me.LastBill, Me.LastBillBalance, Me.ExcessAllocation, Me.ExcessAllocationLetterNo, Me.ReducedAllocation, Me.ReducedAllocationLetterNo, Me.SupplierName})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(859, 57)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(502, 148)
        Me.DataGridView1.TabIndex = 1110
        '
        'TextBoxBudgetBillReceiveNo
        '
        Me.TextBoxBudgetBillReceiveNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBudgetBillReceiveNo.Enabled = False
        Me.TextBoxBudgetBillReceiveNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBudgetBillReceiveNo.Location = New System.Drawing.Point(375, 8)
        Me.TextBoxBudgetBillReceiveNo.MaxLength = 100
        Me.TextBoxBudgetBillReceiveNo.Name = "TextBoxBudgetBillReceiveNo"
        Me.TextBoxBudgetBillReceiveNo.Size = New System.Drawing.Size(104, 24)
        Me.TextBoxBudgetBillReceiveNo.TabIndex = 1108
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(174, 8)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(95, 24)
        Me.DateTimePickerDateTo.TabIndex = 1144
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(144, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 18)
        Me.Label9.TabIndex = 1145
        Me.Label9.Text = "To"
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(54, 8)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(85, 24)
        Me.DateTimePickerDateFrom.TabIndex = 1142
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 18)
        Me.Label10.TabIndex = 1143
        Me.Label10.Text = "From"
        '
        'ButtonSearch1
        '
        Me.ButtonSearch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSearch1.Location = New System.Drawing.Point(482, 7)
        Me.ButtonSearch1.Name = "ButtonSearch1"
        Me.ButtonSearch1.Size = New System.Drawing.Size(61, 26)
        Me.ButtonSearch1.TabIndex = 1146
        Me.ButtonSearch1.Text = "Search"
        Me.ButtonSearch1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label11.Location = New System.Drawing.Point(1, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(851, 3)
        Me.Label11.TabIndex = 1147
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(7, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 17)
        Me.Label13.TabIndex = 1149
        Me.Label13.Text = "Bill Head"
        '
        'ComboBoxBillHeads
        '
        Me.ComboBoxBillHeads.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBillHeads.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBillHeads.FormattingEnabled = True
        Me.ComboBoxBillHeads.Location = New System.Drawing.Point(119, 11)
        Me.ComboBoxBillHeads.Name = "ComboBoxBillHeads"
        Me.ComboBoxBillHeads.Size = New System.Drawing.Size(429, 28)
        Me.ComboBoxBillHeads.TabIndex = 1148
        '
        'TextBoxNetAmount
        '
        Me.TextBoxNetAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetAmount.BackColor = System.Drawing.Color.White
        Me.TextBoxNetAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxNetAmount.Enabled = False
        Me.TextBoxNetAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNetAmount.Location = New System.Drawing.Point(922, 648)
        Me.TextBoxNetAmount.MaxLength = 100
        Me.TextBoxNetAmount.Name = "TextBoxNetAmount"
        Me.TextBoxNetAmount.Size = New System.Drawing.Size(124, 23)
        Me.TextBoxNetAmount.TabIndex = 1154
        '
        'DataGridViewBillAccounts
        '
        Me.DataGridViewBillAccounts.AllowUserToAddRows = False
        Me.DataGridViewBillAccounts.AllowUserToDeleteRows = False
        Me.DataGridViewBillAccounts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewBillAccounts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvBillAccountName, Me.dgvBillFinancialCode, Me.dgvBillAccountNameDisplay, Me.dgvBillAmount})
        Me.DataGridViewBillAccounts.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewBillAccounts.Location = New System.Drawing.Point(13, 44)
        Me.DataGridViewBillAccounts.Name = "DataGridViewBillAccounts"
        Me.DataGridViewBillAccounts.Size = New System.Drawing.Size(764, 77)
        Me.DataGridViewBillAccounts.TabIndex = 1153
        '
        'dgvBillAccountName
        '
        Me.dgvBillAccountName.HeaderText = "Bill Account Name"
        Me.dgvBillAccountName.Name = "dgvBillAccountName"
        Me.dgvBillAccountName.ReadOnly = True
        Me.dgvBillAccountName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBillAccountName.Width = 200
        '
        'dgvBillFinancialCode
        '
        Me.dgvBillFinancialCode.HeaderText = "Code"
        Me.dgvBillFinancialCode.Name = "dgvBillFinancialCode"
        Me.dgvBillFinancialCode.Width = 120
        '
        'dgvBillAccountNameDisplay
        '
        Me.dgvBillAccountNameDisplay.HeaderText = "Account Name"
        Me.dgvBillAccountNameDisplay.Name = "dgvBillAccountNameDisplay"
        Me.dgvBillAccountNameDisplay.Width = 250
        '
        'dgvBillAmount
        '
        Me.dgvBillAmount.HeaderText = "Amount"
        Me.dgvBillAmount.Name = "dgvBillAmount"
        Me.dgvBillAmount.Width = 120
        '
        'DataGridViewBills
        '
        Me.DataGridViewBills.AllowUserToAddRows = False
        Me.DataGridViewBills.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewBills.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewBills.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BillHead, Me.BillFinancialCode, Me.BillAccountName, Me.BillAccountNameDisplay, Me.BillAmount})
        Me.DataGridViewBills.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewBills.Location = New System.Drawing.Point(13, 125)
        Me.DataGridViewBills.Name = "DataGridViewBills"
        Me.DataGridViewBills.ReadOnly = True
        Me.DataGridViewBills.Size = New System.Drawing.Size(821, 91)
        Me.DataGridViewBills.TabIndex = 1155
        '
        'BillHead
        '
        Me.BillHead.HeaderText = "Head"
        Me.BillHead.Name = "BillHead"
        Me.BillHead.ReadOnly = True
        Me.BillHead.Width = 300
        '
        'BillFinancialCode
        '
        Me.BillFinancialCode.HeaderText = "Code"
        Me.BillFinancialCode.Name = "BillFinancialCode"
        Me.BillFinancialCode.ReadOnly = True
        '
        'BillAccountName
        '
        Me.BillAccountName.HeaderText = "Account Name"
        Me.BillAccountName.Name = "BillAccountName"
        Me.BillAccountName.ReadOnly = True
        Me.BillAccountName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BillAccountName.Visible = False
        Me.BillAccountName.Width = 200
        '
        'BillAccountNameDisplay
        '
        Me.BillAccountNameDisplay.HeaderText = "Account Name"
        Me.BillAccountNameDisplay.Name = "BillAccountNameDisplay"
        Me.BillAccountNameDisplay.ReadOnly = True
        Me.BillAccountNameDisplay.Width = 200
        '
        'BillAmount
        '
        Me.BillAmount.HeaderText = "Amount"
        Me.BillAmount.Name = "BillAmount"
        Me.BillAmount.ReadOnly = True
        Me.BillAmount.Width = 120
        '
        'ButtonAddBill
        '
        Me.ButtonAddBill.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonAddBill.Location = New System.Drawing.Point(784, 90)
        Me.ButtonAddBill.Name = "ButtonAddBill"
        Me.ButtonAddBill.Size = New System.Drawing.Size(50, 31)
        Me.ButtonAddBill.TabIndex = 1156
        Me.ButtonAddBill.Text = "Add"
        Me.ButtonAddBill.UseVisualStyleBackColor = False
        '
        'ButtonAddDeduction
        '
        Me.ButtonAddDeduction.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddDeduction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonAddDeduction.Location = New System.Drawing.Point(453, 101)
        Me.ButtonAddDeduction.Name = "ButtonAddDeduction"
        Me.ButtonAddDeduction.Size = New System.Drawing.Size(44, 31)
        Me.ButtonAddDeduction.TabIndex = 1164
        Me.ButtonAddDeduction.Text = "Add"
        Me.ButtonAddDeduction.UseVisualStyleBackColor = False
        '
        'DataGridViewDeductions
        '
        Me.DataGridViewDeductions.AllowUserToAddRows = False
        Me.DataGridViewDeductions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewDeductions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewDeductions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DeductionHead, Me.DeductionFinancialCode, Me.DeductionAccountName, Me.DeductionAccountNameDisplay, Me.DeductionAmount})
        Me.DataGridViewDeductions.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewDeductions.Location = New System.Drawing.Point(12, 137)
        Me.DataGridViewDeductions.Name = "DataGridViewDeductions"
        Me.DataGridViewDeductions.ReadOnly = True
        Me.DataGridViewDeductions.Size = New System.Drawing.Size(484, 91)
        Me.DataGridViewDeductions.TabIndex = 1163
        '
        'DeductionHead
        '
        Me.DeductionHead.HeaderText = "Head"
        Me.DeductionHead.Name = "DeductionHead"
        Me.DeductionHead.ReadOnly = True
        Me.DeductionHead.Width = 300
        '
        'DeductionFinancialCode
        '
        Me.DeductionFinancialCode.HeaderText = "Code"
        Me.DeductionFinancialCode.Name = "DeductionFinancialCode"
        Me.DeductionFinancialCode.ReadOnly = True
        '
        'DeductionAccountName
        '
        Me.DeductionAccountName.HeaderText = "Account Name"
        Me.DeductionAccountName.Name = "DeductionAccountName"
        Me.DeductionAccountName.ReadOnly = True
        Me.DeductionAccountName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DeductionAccountName.Visible = False
        Me.DeductionAccountName.Width = 200
        '
        'DeductionAccountNameDisplay
        '
        Me.DeductionAccountNameDisplay.HeaderText = "Account Name"
        Me.DeductionAccountNameDisplay.Name = "DeductionAccountNameDisplay"
        Me.DeductionAccountNameDisplay.ReadOnly = True
        Me.DeductionAccountNameDisplay.Width = 200
        '
        'DeductionAmount
        '
        Me.DeductionAmount.HeaderText = "Amount"
        Me.DeductionAmount.Name = "DeductionAmount"
        Me.DeductionAmount.ReadOnly = True
        Me.DeductionAmount.Width = 120
        '
        'DataGridViewDeductionAccounts
        '
        Me.DataGridViewDeductionAccounts.AllowUserToAddRows = False
        Me.DataGridViewDeductionAccounts.AllowUserToDeleteRows = False
        Me.DataGridViewDeductionAccounts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewDeductionAccounts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewDeductionAccounts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvDeductionAccountName, Me.dgvDeductionFinancialCode, Me.dgvDeductionAccountNameDisplay, Me.dgvDeductionAmount})
        Me.DataGridViewDeductionAccounts.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridViewDeductionAccounts.Location = New System.Drawing.Point(13, 38)
        Me.DataGridViewDeductionAccounts.Name = "DataGridViewDeductionAccounts"
        Me.DataGridViewDeductionAccounts.Size = New System.Drawing.Size(430, 94)
        Me.DataGridViewDeductionAccounts.TabIndex = 1162
        '
        'dgvDeductionAccountName
        '
        Me.dgvDeductionAccountName.HeaderText = "Deduction Account Name"
        Me.dgvDeductionAccountName.Name = "dgvDeductionAccountName"
        Me.dgvDeductionAccountName.ReadOnly = True
        Me.dgvDeductionAccountName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDeductionAccountName.Width = 200
        '
        'dgvDeductionFinancialCode
        '
        Me.dgvDeductionFinancialCode.HeaderText = "Code"
        Me.dgvDeductionFinancialCode.Name = "dgvDeductionFinancialCode"
        Me.dgvDeductionFinancialCode.Width = 120
        '
        'dgvDeductionAccountNameDisplay
        '
        Me.dgvDeductionAccountNameDisplay.HeaderText = "Account Name"
        Me.dgvDeductionAccountNameDisplay.Name = "dgvDeductionAccountNameDisplay"
        Me.dgvDeductionAccountNameDisplay.Width = 250
        '
        'dgvDeductionAmount
        '
        Me.dgvDeductionAmount.HeaderText = "Amount"
        Me.dgvDeductionAmount.Name = "dgvDeductionAmount"
        Me.dgvDeductionAmount.Width = 120
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(110, 17)
        Me.Label19.TabIndex = 1159
        Me.Label19.Text = "Deduction Head"
        '
        'ComboBoxDeductionHeads
        '
        Me.ComboBoxDeductionHeads.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxDeductionHeads.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDeductionHeads.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDeductionHeads.FormattingEnabled = True
        Me.ComboBoxDeductionHeads.Location = New System.Drawing.Point(124, 6)
        Me.ComboBoxDeductionHeads.Name = "ComboBoxDeductionHeads"
        Me.ComboBoxDeductionHeads.Size = New System.Drawing.Size(319, 28)
        Me.ComboBoxDeductionHeads.TabIndex = 1158
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(863, 651)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 17)
        Me.Label20.TabIndex = 1165
        Me.Label20.Text = "Net Bill"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.ComboBoxDeductionHeads)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.ButtonAddDeduction)
        Me.GroupBox1.Controls.Add(Me.DataGridViewDeductions)
        Me.GroupBox1.Controls.Add(Me.DataGridViewDeductionAccounts)
        Me.GroupBox1.Location = New System.Drawing.Point(853, 405)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(507, 232)
        Me.GroupBox1.TabIndex = 1166
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.ComboBoxBillHeads)
        Me.GroupBox2.Controls.Add(Me.ButtonAddBill)
        Me.GroupBox2.Controls.Add(Me.DataGridViewBills)
        Me.GroupBox2.Controls.Add(Me.DataGridViewBillAccounts)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 297)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(840, 219)
        Me.GroupBox2.TabIndex = 1167
        Me.GroupBox2.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(549, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 18)
        Me.Label16.TabIndex = 1169
        Me.Label16.Text = "Bill No.:"
        '
        'TextBoxBillNo
        '
        Me.TextBoxBillNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBillNo.Enabled = False
        Me.TextBoxBillNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBillNo.Location = New System.Drawing.Point(611, 8)
        Me.TextBoxBillNo.MaxLength = 100
        Me.TextBoxBillNo.Name = "TextBoxBillNo"
        Me.TextBoxBillNo.Size = New System.Drawing.Size(95, 24)
        Me.TextBoxBillNo.TabIndex = 1168
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(707, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 18)
        Me.Label17.TabIndex = 1171
        Me.Label17.Text = "Date"
        '
        'DateTimePickerBillDate
        '
        Me.DateTimePickerBillDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerBillDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerBillDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerBillDate.Location = New System.Drawing.Point(750, 8)
        Me.DateTimePickerBillDate.Name = "DateTimePickerBillDate"
        Me.DateTimePickerBillDate.Size = New System.Drawing.Size(94, 24)
        Me.DateTimePickerBillDate.TabIndex = 1170
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(1103, 216)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 13)
        Me.Label21.TabIndex = 1172
        Me.Label21.Text = "Void For"
        '
        'TextBoxVoidFor
        '
        Me.TextBoxVoidFor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVoidFor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxVoidFor.Location = New System.Drawing.Point(1153, 212)
        Me.TextBoxVoidFor.Name = "TextBoxVoidFor"
        Me.TextBoxVoidFor.Size = New System.Drawing.Size(153, 20)
        Me.TextBoxVoidFor.TabIndex = 1173
        '
        'ButtonVoid
        '
        Me.ButtonVoid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVoid.Location = New System.Drawing.Point(1308, 210)
        Me.ButtonVoid.Name = "ButtonVoid"
        Me.ButtonVoid.Size = New System.Drawing.Size(50, 24)
        Me.ButtonVoid.TabIndex = 1174
        Me.ButtonVoid.Text = "Void"
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label12.Location = New System.Drawing.Point(1, 124)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(851, 3)
        Me.Label12.TabIndex = 1175
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(190, 133)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 20)
        Me.Label18.TabIndex = 1179
        Me.Label18.Text = "-"
        '
        'TextBoxFinancialYear
        '
        Me.TextBoxFinancialYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFinancialYear.Enabled = False
        Me.TextBoxFinancialYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFinancialYear.Location = New System.Drawing.Point(207, 130)
        Me.TextBoxFinancialYear.MaxLength = 100
        Me.TextBoxFinancialYear.Name = "TextBoxFinancialYear"
        Me.TextBoxFinancialYear.Size = New System.Drawing.Size(54, 26)
        Me.TextBoxFinancialYear.TabIndex = 1178
        '
        'DateTimePickerFianancialYear
        '
        Me.DateTimePickerFianancialYear.CustomFormat = "yyyy"
        Me.DateTimePickerFianancialYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerFianancialYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerFianancialYear.Location = New System.Drawing.Point(125, 130)
        Me.DateTimePickerFianancialYear.Name = "DateTimePickerFianancialYear"
        Me.DateTimePickerFianancialYear.ShowUpDown = True
        Me.DateTimePickerFianancialYear.Size = New System.Drawing.Size(65, 26)
        Me.DateTimePickerFianancialYear.TabIndex = 1177
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(11, 133)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 20)
        Me.Label22.TabIndex = 1176
        Me.Label22.Text = "Financial Year"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(414, 134)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 18)
        Me.Label23.TabIndex = 1181
        Me.Label23.Text = "Token"
        '
        'TextBoxTokenNo
        '
        Me.TextBoxTokenNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTokenNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTokenNo.Location = New System.Drawing.Point(472, 131)
        Me.TextBoxTokenNo.MaxLength = 100
        Me.TextBoxTokenNo.Name = "TextBoxTokenNo"
        Me.TextBoxTokenNo.Size = New System.Drawing.Size(136, 24)
        Me.TextBoxTokenNo.TabIndex = 1180
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(622, 134)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 18)
        Me.Label24.TabIndex = 1183
        Me.Label24.Text = "Date"
        '
        'DateTimePickerTokenDate
        '
        Me.DateTimePickerTokenDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerTokenDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerTokenDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTokenDate.Location = New System.Drawing.Point(683, 131)
        Me.DateTimePickerTokenDate.Name = "DateTimePickerTokenDate"
        Me.DateTimePickerTokenDate.Size = New System.Drawing.Size(94, 24)
        Me.DateTimePickerTokenDate.TabIndex = 1182
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(270, 162)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 18)
        Me.Label25.TabIndex = 1187
        Me.Label25.Text = "Date"
        '
        'DateTimePickerVoucherDate
        '
        Me.DateTimePickerVoucherDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerVoucherDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePickerVoucherDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerVoucherDate.Location = New System.Drawing.Point(313, 159)
        Me.DateTimePickerVoucherDate.Name = "DateTimePickerVoucherDate"
        Me.DateTimePickerVoucherDate.Size = New System.Drawing.Size(94, 24)
        Me.DateTimePickerVoucherDate.TabIndex = 1186
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(11, 162)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 18)
        Me.Label26.TabIndex = 1185
        Me.Label26.Text = "Voucher No."
        '
        'TextBoxVoucherNo
        '
        Me.TextBoxVoucherNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxVoucherNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxVoucherNo.Location = New System.Drawing.Point(125, 159)
        Me.TextBoxVoucherNo.MaxLength = 100
        Me.TextBoxVoucherNo.Name = "TextBoxVoucherNo"
        Me.TextBoxVoucherNo.Size = New System.Drawing.Size(136, 24)
        Me.TextBoxVoucherNo.TabIndex = 1184
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(413, 162)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 18)
        Me.Label27.TabIndex = 1189
        Me.Label27.Text = "TIN No."
        '
        'TextBoxTINNo
        '
        Me.TextBoxTINNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTINNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTINNo.Location = New System.Drawing.Point(472, 159)
        Me.TextBoxTINNo.MaxLength = 100
        Me.TextBoxTINNo.Name = "TextBoxTINNo"
        Me.TextBoxTINNo.Size = New System.Drawing.Size(136, 24)
        Me.TextBoxTINNo.TabIndex = 1188
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(622, 162)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 18)
        Me.Label28.TabIndex = 1191
        Me.Label28.Text = "BIN No."
        '
        'TextBoxBINNo
        '
        Me.TextBoxBINNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBINNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBINNo.Location = New System.Drawing.Point(683, 159)
        Me.TextBoxBINNo.MaxLength = 100
        Me.TextBoxBINNo.Name = "TextBoxBINNo"
        Me.TextBoxBINNo.Size = New System.Drawing.Size(136, 24)
        Me.TextBoxBINNo.TabIndex = 1190
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(11, 191)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(57, 20)
        Me.Label29.TabIndex = 1193
        Me.Label29.Text = "Bill For"
        '
        'ComboBoxBillFor
        '
        Me.ComboBoxBillFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxBillFor.FormattingEnabled = True
        Me.ComboBoxBillFor.Items.AddRange(New Object() {"", "অত্র হাসপাতালের ভবন এবং ডরমিটরি বাবদ # অর্থ বছরের এর বিল "})
        Me.ComboBoxBillFor.Location = New System.Drawing.Point(125, 187)
        Me.ComboBoxBillFor.Name = "ComboBoxBillFor"
        Me.ComboBoxBillFor.Size = New System.Drawing.Size(651, 28)
        Me.ComboBoxBillFor.TabIndex = 1192
        '
        'TextBoxBillFor
        '
        Me.TextBoxBillFor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBillFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBillFor.Location = New System.Drawing.Point(125, 218)
        Me.TextBoxBillFor.Multiline = True
        Me.TextBoxBillFor.Name = "TextBoxBillFor"
        Me.TextBoxBillFor.Size = New System.Drawing.Size(718, 47)
        Me.TextBoxBillFor.TabIndex = 1194
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(11, 270)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(58, 18)
        Me.Label30.TabIndex = 1196
        Me.Label30.Text = "Bill Ref."
        '
        'TextBoxBillRefNo
        '
        Me.TextBoxBillRefNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBillRefNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBillRefNo.Location = New System.Drawing.Point(125, 267)
        Me.TextBoxBillRefNo.Name = "TextBoxBillRefNo"
        Me.TextBoxBillRefNo.Size = New System.Drawing.Size(718, 24)
        Me.TextBoxBillRefNo.TabIndex = 1195
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(851, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(513, 1)
        Me.Label14.TabIndex = 1197
        '
        'ButtonExpenseBill
        '
        Me.ButtonExpenseBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonExpenseBill.Font = New System.Drawing.Font("SolaimanLipi", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExpenseBill.Location = New System.Drawing.Point(922, 239)
        Me.ButtonExpenseBill.Name = "ButtonExpenseBill"
        Me.ButtonExpenseBill.Size = New System.Drawing.Size(245, 29)
        Me.ButtonExpenseBill.TabIndex = 1198
        Me.ButtonExpenseBill.Text = "ক্রয়, সরবরাহ ও সেবা বাবদ ব্যয়ের বিল"
        '
        'RadioButtonPage2
        '
        Me.RadioButtonPage2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonPage2.AutoSize = True
        Me.RadioButtonPage2.Location = New System.Drawing.Point(860, 252)
        Me.RadioButtonPage2.Name = "RadioButtonPage2"
        Me.RadioButtonPage2.Size = New System.Drawing.Size(59, 17)
        Me.RadioButtonPage2.TabIndex = 1200
        Me.RadioButtonPage2.Text = "Page 2"
        Me.RadioButtonPage2.UseVisualStyleBackColor = True
        '
        'RadioButtonPage1
        '
        Me.RadioButtonPage1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButtonPage1.AutoSize = True
        Me.RadioButtonPage1.Checked = True
        Me.RadioButtonPage1.Location = New System.Drawing.Point(860, 235)
        Me.RadioButtonPage1.Name = "RadioButtonPage1"
        Me.RadioButtonPage1.Size = New System.Drawing.Size(59, 17)
        Me.RadioButtonPage1.TabIndex = 1199
        Me.RadioButtonPage1.TabStop = True
        Me.RadioButtonPage1.Text = "Page 1"
        Me.RadioButtonPage1.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(850, 281)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(106, 17)
        Me.Label31.TabIndex = 1202
        Me.Label31.Text = "Process reward"
        '
        'TextBoxProcessPaidReward
        '
        Me.TextBoxProcessPaidReward.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxProcessPaidReward.BackColor = System.Drawing.Color.White
        Me.TextBoxProcessPaidReward.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxProcessPaidReward.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxProcessPaidReward.Location = New System.Drawing.Point(959, 278)
        Me.TextBoxProcessPaidReward.MaxLength = 100
        Me.TextBoxProcessPaidReward.Name = "TextBoxProcessPaidReward"
        Me.TextBoxProcessPaidReward.Size = New System.Drawing.Size(90, 23)
        Me.TextBoxProcessPaidReward.TabIndex = 1201
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(243, 523)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 17)
        Me.Label32.TabIndex = 1204
        Me.Label32.Text = "Last Bill"
        '
        'TextBoxLastBill
        '
        Me.TextBoxLastBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastBill.BackColor = System.Drawing.Color.White
        Me.TextBoxLastBill.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxLastBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLastBill.Location = New System.Drawing.Point(306, 520)
        Me.TextBoxLastBill.MaxLength = 100
        Me.TextBoxLastBill.Name = "TextBoxLastBill"
        Me.TextBoxLastBill.Size = New System.Drawing.Size(87, 23)
        Me.TextBoxLastBill.TabIndex = 1203
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(401, 523)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(117, 17)
        Me.Label33.TabIndex = 1206
        Me.Label33.Text = "Excess Allocation"
        '
        'TextBoxExcessAllocation
        '
        Me.TextBoxExcessAllocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExcessAllocation.BackColor = System.Drawing.Color.White
        Me.TextBoxExcessAllocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExcessAllocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxExcessAllocation.Location = New System.Drawing.Point(521, 520)
        Me.TextBoxExcessAllocation.MaxLength = 100
        Me.TextBoxExcessAllocation.Name = "TextBoxExcessAllocation"
        Me.TextBoxExcessAllocation.Size = New System.Drawing.Size(87, 23)
        Me.TextBoxExcessAllocation.TabIndex = 1205
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(619, 523)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(130, 17)
        Me.Label34.TabIndex = 1208
        Me.Label34.Text = "Reduced Allocation"
        '
        'TextBoxReducedAllocation
        '
        Me.TextBoxReducedAllocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReducedAllocation.BackColor = System.Drawing.Color.White
        Me.TextBoxReducedAllocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReducedAllocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReducedAllocation.Location = New System.Drawing.Point(756, 520)
        Me.TextBoxReducedAllocation.MaxLength = 100
        Me.TextBoxReducedAllocation.Name = "TextBoxReducedAllocation"
        Me.TextBoxReducedAllocation.Size = New System.Drawing.Size(87, 23)
        Me.TextBoxReducedAllocation.TabIndex = 1207
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(619, 549)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 17)
        Me.Label35.TabIndex = 1212
        Me.Label35.Text = "Letter No."
        '
        'TextBoxReducedAllocationLetterNo
        '
        Me.TextBoxReducedAllocationLetterNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReducedAllocationLetterNo.BackColor = System.Drawing.Color.White
        Me.TextBoxReducedAllocationLetterNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReducedAllocationLetterNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReducedAllocationLetterNo.Location = New System.Drawing.Point(707, 546)
        Me.TextBoxReducedAllocationLetterNo.MaxLength = 100
        Me.TextBoxReducedAllocationLetterNo.Name = "TextBoxReducedAllocationLetterNo"
        Me.TextBoxReducedAllocationLetterNo.Size = New System.Drawing.Size(136, 23)
        Me.TextBoxReducedAllocationLetterNo.TabIndex = 1211
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(401, 549)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(71, 17)
        Me.Label36.TabIndex = 1210
        Me.Label36.Text = "Letter No."
        '
        'TextBoxExcessAllocationLetterNo
        '
        Me.TextBoxExcessAllocationLetterNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxExcessAllocationLetterNo.BackColor = System.Drawing.Color.White
        Me.TextBoxExcessAllocationLetterNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxExcessAllocationLetterNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxExcessAllocationLetterNo.Location = New System.Drawing.Point(472, 546)
        Me.TextBoxExcessAllocationLetterNo.MaxLength = 100
        Me.TextBoxExcessAllocationLetterNo.Name = "TextBoxExcessAllocationLetterNo"
        Me.TextBoxExcessAllocationLetterNo.Size = New System.Drawing.Size(136, 23)
        Me.TextBoxExcessAllocationLetterNo.TabIndex = 1209
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(243, 549)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(59, 17)
        Me.Label37.TabIndex = 1214
        Me.Label37.Text = "Balance"
        '
        'TextBoxLastBillBalance
        '
        Me.TextBoxLastBillBalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLastBillBalance.BackColor = System.Drawing.Color.White
        Me.TextBoxLastBillBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxLastBillBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLastBillBalance.Location = New System.Drawing.Point(306, 546)
        Me.TextBoxLastBillBalance.MaxLength = 100
        Me.TextBoxLastBillBalance.Name = "TextBoxLastBillBalance"
        Me.TextBoxLastBillBalance.Size = New System.Drawing.Size(87, 23)
        Me.TextBoxLastBillBalance.TabIndex = 1213
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Owner's Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Capital"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "AccountNo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "EntryBy"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "EntryOn"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "VoucherNo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Allocated Amount"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 140
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Budget Type"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Accounts"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Financial Code"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Head"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 200
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Allocated Amount"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn14.Width = 120
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Deduction Account Name"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn16.Width = 500
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 120
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Head"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 300
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 120
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Account Name"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn20.Width = 200
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 120
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Bill Account Name"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn22.Width = 500
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 120
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Bill Account Name"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.Width = 200
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Account Name"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn26.Width = 250
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 120
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Account Name"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 250
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 120
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Head"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 300
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 200
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Account Name"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 200
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Account Name"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn33.Width = 200
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn34.Width = 120
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Bill Account Name"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn35.Width = 200
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Width = 120
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Account Name"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Width = 250
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Width = 120
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Account Name"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn39.Visible = False
        Me.DataGridViewTextBoxColumn39.Width = 200
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Account Name"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn40.Visible = False
        Me.DataGridViewTextBoxColumn40.Width = 200
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Width = 120
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Bill Account Name"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn42.Width = 200
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn43.Width = 120
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Account Name"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Width = 250
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Width = 120
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Width = 120
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(1051, 279)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(86, 20)
        Me.Label38.TabIndex = 1216
        Me.Label38.Text = "Remarks 2"
        '
        'TextBoxRemarks2
        '
        Me.TextBoxRemarks2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRemarks2.Location = New System.Drawing.Point(904, 304)
        Me.TextBoxRemarks2.Multiline = True
        Me.TextBoxRemarks2.Name = "TextBoxRemarks2"
        Me.TextBoxRemarks2.Size = New System.Drawing.Size(455, 98)
        Me.TextBoxRemarks2.TabIndex = 1215
        '
        'ComboBoxRemarks
        '
        Me.ComboBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRemarks.FormattingEnabled = True
        Me.ComboBoxRemarks.Location = New System.Drawing.Point(246, 574)
        Me.ComboBoxRemarks.Name = "ComboBoxRemarks"
        Me.ComboBoxRemarks.Size = New System.Drawing.Size(528, 26)
        Me.ComboBoxRemarks.TabIndex = 1217
        '
        'ComboBoxRemarks2
        '
        Me.ComboBoxRemarks2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxRemarks2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRemarks2.FormattingEnabled = True
        Me.ComboBoxRemarks2.Location = New System.Drawing.Point(1141, 276)
        Me.ComboBoxRemarks2.Name = "ComboBoxRemarks2"
        Me.ComboBoxRemarks2.Size = New System.Drawing.Size(155, 26)
        Me.ComboBoxRemarks2.TabIndex = 1218
        '
        'ButtonRemoveBillFor
        '
        Me.ButtonRemoveBillFor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonRemoveBillFor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRemoveBillFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRemoveBillFor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonRemoveBillFor.Location = New System.Drawing.Point(813, 186)
        Me.ButtonRemoveBillFor.Name = "ButtonRemoveBillFor"
        Me.ButtonRemoveBillFor.Size = New System.Drawing.Size(30, 30)
        Me.ButtonRemoveBillFor.TabIndex = 1220
        Me.ButtonRemoveBillFor.Text = "-"
        Me.ButtonRemoveBillFor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonRemoveBillFor.UseVisualStyleBackColor = True
        '
        'ButtonBillFor
        '
        Me.ButtonBillFor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonBillFor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonBillFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBillFor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonBillFor.Location = New System.Drawing.Point(781, 186)
        Me.ButtonBillFor.Name = "ButtonBillFor"
        Me.ButtonBillFor.Size = New System.Drawing.Size(30, 30)
        Me.ButtonBillFor.TabIndex = 1219
        Me.ButtonBillFor.Text = "+"
        Me.ButtonBillFor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonBillFor.UseVisualStyleBackColor = True
        '
        'ButtonRemoveBudgetBillRemarks
        '
        Me.ButtonRemoveBudgetBillRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRemoveBudgetBillRemarks.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonRemoveBudgetBillRemarks.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRemoveBudgetBillRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRemoveBudgetBillRemarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonRemoveBudgetBillRemarks.Location = New System.Drawing.Point(813, 571)
        Me.ButtonRemoveBudgetBillRemarks.Name = "ButtonRemoveBudgetBillRemarks"
        Me.ButtonRemoveBudgetBillRemarks.Size = New System.Drawing.Size(30, 30)
        Me.ButtonRemoveBudgetBillRemarks.TabIndex = 1222
        Me.ButtonRemoveBudgetBillRemarks.Text = "-"
        Me.ButtonRemoveBudgetBillRemarks.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonRemoveBudgetBillRemarks.UseVisualStyleBackColor = True
        '
        'ButtonBudgetBillRemarks
        '
        Me.ButtonBudgetBillRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonBudgetBillRemarks.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonBudgetBillRemarks.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonBudgetBillRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBudgetBillRemarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonBudgetBillRemarks.Location = New System.Drawing.Point(781, 571)
        Me.ButtonBudgetBillRemarks.Name = "ButtonBudgetBillRemarks"
        Me.ButtonBudgetBillRemarks.Size = New System.Drawing.Size(30, 30)
        Me.ButtonBudgetBillRemarks.TabIndex = 1221
        Me.ButtonBudgetBillRemarks.Text = "+"
        Me.ButtonBudgetBillRemarks.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonBudgetBillRemarks.UseVisualStyleBackColor = True
        '
        'ButtonRemoveBudgetBillRemarks2
        '
        Me.ButtonRemoveBudgetBillRemarks2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRemoveBudgetBillRemarks2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonRemoveBudgetBillRemarks2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRemoveBudgetBillRemarks2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRemoveBudgetBillRemarks2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonRemoveBudgetBillRemarks2.Location = New System.Drawing.Point(1329, 274)
        Me.ButtonRemoveBudgetBillRemarks2.Name = "ButtonRemoveBudgetBillRemarks2"
        Me.ButtonRemoveBudgetBillRemarks2.Size = New System.Drawing.Size(30, 30)
        Me.ButtonRemoveBudgetBillRemarks2.TabIndex = 1224
        Me.ButtonRemoveBudgetBillRemarks2.Text = "-"
        Me.ButtonRemoveBudgetBillRemarks2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonRemoveBudgetBillRemarks2.UseVisualStyleBackColor = True
        '
        'ButtonBudgetBillRemarks2
        '
        Me.ButtonBudgetBillRemarks2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBudgetBillRemarks2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButtonBudgetBillRemarks2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonBudgetBillRemarks2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBudgetBillRemarks2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonBudgetBillRemarks2.Location = New System.Drawing.Point(1299, 274)
        Me.ButtonBudgetBillRemarks2.Name = "ButtonBudgetBillRemarks2"
        Me.ButtonBudgetBillRemarks2.Size = New System.Drawing.Size(30, 30)
        Me.ButtonBudgetBillRemarks2.TabIndex = 1223
        Me.ButtonBudgetBillRemarks2.Text = "+"
        Me.ButtonBudgetBillRemarks2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonBudgetBillRemarks2.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(47, 221)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(72, 38)
        Me.Label41.TabIndex = 1225
        Me.Label41.Text = "(Use '#' to put value)"
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(851, 306)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(49, 95)
        Me.Label42.TabIndex = 1226
        Me.Label42.Text = "(Use '#' to put value)"
        '
        'PictureBoxBillNumber
        '
        Me.PictureBoxBillNumber.BackColor = System.Drawing.Color.White
        Me.PictureBoxBillNumber.Location = New System.Drawing.Point(6, 523)
        Me.PictureBoxBillNumber.Name = "PictureBoxBillNumber"
        Me.PictureBoxBillNumber.Size = New System.Drawing.Size(231, 28)
        Me.PictureBoxBillNumber.TabIndex = 1227
        Me.PictureBoxBillNumber.TabStop = False
        Me.PictureBoxBillNumber.Visible = False
        '
        'BillNo
        '
        Me.BillNo.HeaderText = "BillNo"
        Me.BillNo.Name = "BillNo"
        Me.BillNo.ReadOnly = True
        '
        'BillDate
        '
        Me.BillDate.HeaderText = "BillDate"
        Me.BillDate.Name = "BillDate"
        Me.BillDate.ReadOnly = True
        '
        'BudgetBillReceiveNo
        '
        Me.BudgetBillReceiveNo.HeaderText = "Receive No"
        Me.BudgetBillReceiveNo.Name = "BudgetBillReceiveNo"
        Me.BudgetBillReceiveNo.ReadOnly = True
        '
        'dgvBillAmount1
        '
        Me.dgvBillAmount1.HeaderText = "Bill Amount"
        Me.dgvBillAmount1.Name = "dgvBillAmount1"
        Me.dgvBillAmount1.ReadOnly = True
        '
        'NetAmount
        '
        Me.NetAmount.HeaderText = "Net Amount"
        Me.NetAmount.Name = "NetAmount"
        Me.NetAmount.ReadOnly = True
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.ReadOnly = True
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "Entry By"
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'EntryOn
        '
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.ReadOnly = True
        '
        'BillStatus
        '
        Me.BillStatus.HeaderText = "Status"
        Me.BillStatus.Name = "BillStatus"
        Me.BillStatus.ReadOnly = True
        '
        'UpdateOn
        '
        Me.UpdateOn.HeaderText = "Update On"
        Me.UpdateOn.Name = "UpdateOn"
        Me.UpdateOn.ReadOnly = True
        '
        'UpdateBy
        '
        Me.UpdateBy.HeaderText = "Update By"
        Me.UpdateBy.Name = "UpdateBy"
        Me.UpdateBy.ReadOnly = True
        '
        'UpdateFor
        '
        Me.UpdateFor.HeaderText = "Update For"
        Me.UpdateFor.Name = "UpdateFor"
        Me.UpdateFor.ReadOnly = True
        '
        'FinancialYear
        '
        Me.FinancialYear.HeaderText = "FinancialYear"
        Me.FinancialYear.Name = "FinancialYear"
        Me.FinancialYear.ReadOnly = True
        '
        'TokenNo
        '
        Me.TokenNo.HeaderText = "TokenNo"
        Me.TokenNo.Name = "TokenNo"
        Me.TokenNo.ReadOnly = True
        '
        'TokenDate
        '
        Me.TokenDate.HeaderText = "TokenDate"
        Me.TokenDate.Name = "TokenDate"
        Me.TokenDate.ReadOnly = True
        '
        'VoucherNo
        '
        Me.VoucherNo.HeaderText = "VoucherNo"
        Me.VoucherNo.Name = "VoucherNo"
        Me.VoucherNo.ReadOnly = True
        '
        'VoucherDate
        '
        Me.VoucherDate.HeaderText = "Voucher Date"
        Me.VoucherDate.Name = "VoucherDate"
        Me.VoucherDate.ReadOnly = True
        '
        'TINNo
        '
        Me.TINNo.HeaderText = "TIN No"
        Me.TINNo.Name = "TINNo"
        Me.TINNo.ReadOnly = True
        '
        'BINNo
        '
        Me.BINNo.HeaderText = "BINNo"
        Me.BINNo.Name = "BINNo"
        Me.BINNo.ReadOnly = True
        '
        'BillFor
        '
        Me.BillFor.HeaderText = "BillFor"
        Me.BillFor.Name = "BillFor"
        Me.BillFor.ReadOnly = True
        '
        'BillRefNo
        '
        Me.BillRefNo.HeaderText = "Bill Reference"
        Me.BillRefNo.Name = "BillRefNo"
        Me.BillRefNo.ReadOnly = True
        Me.BillRefNo.Width = 120
        '
        'ProcessPaidReward
        '
        Me.ProcessPaidReward.HeaderText = "Paid Reward"
        Me.ProcessPaidReward.Name = "ProcessPaidReward"
        Me.ProcessPaidReward.ReadOnly = True
        '
        'LastBill
        '
        Me.LastBill.HeaderText = "Last Bill"
        Me.LastBill.Name = "LastBill"
        Me.LastBill.ReadOnly = True
        '
        'LastBillBalance
        '
        Me.LastBillBalance.HeaderText = "Balance"
        Me.LastBillBalance.Name = "LastBillBalance"
        Me.LastBillBalance.ReadOnly = True
        '
        'ExcessAllocation
        '
        Me.ExcessAllocation.HeaderText = "Excess"
        Me.ExcessAllocation.Name = "ExcessAllocation"
        Me.ExcessAllocation.ReadOnly = True
        '
        'ExcessAllocationLetterNo
        '
        Me.ExcessAllocationLetterNo.HeaderText = "Excess Letter"
        Me.ExcessAllocationLetterNo.Name = "ExcessAllocationLetterNo"
        Me.ExcessAllocationLetterNo.ReadOnly = True
        '
        'ReducedAllocation
        '
        Me.ReducedAllocation.HeaderText = "Reduced"
        Me.ReducedAllocation.Name = "ReducedAllocation"
        Me.ReducedAllocation.ReadOnly = True
        '
        'ReducedAllocationLetterNo
        '
        Me.ReducedAllocationLetterNo.HeaderText = "Reduced Letter"
        Me.ReducedAllocationLetterNo.Name = "ReducedAllocationLetterNo"
        Me.ReducedAllocationLetterNo.ReadOnly = True
        Me.ReducedAllocationLetterNo.Width = 120
        '
        'SupplierName
        '
        Me.SupplierName.HeaderText = "Supplier Name"
        Me.SupplierName.Name = "SupplierName"
        Me.SupplierName.ReadOnly = True
        Me.SupplierName.Width = 120
        '
        'BudgetBillGenerate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1363, 679)
        Me.Controls.Add(Me.PictureBoxBillNumber)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.ButtonRemoveBudgetBillRemarks2)
        Me.Controls.Add(Me.ButtonBudgetBillRemarks2)
        Me.Controls.Add(Me.ButtonRemoveBudgetBillRemarks)
        Me.Controls.Add(Me.ButtonBudgetBillRemarks)
        Me.Controls.Add(Me.ButtonRemoveBillFor)
        Me.Controls.Add(Me.ButtonBillFor)
        Me.Controls.Add(Me.ComboBoxRemarks2)
        Me.Controls.Add(Me.ComboBoxRemarks)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.TextBoxRemarks2)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TextBoxLastBillBalance)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.TextBoxReducedAllocationLetterNo)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TextBoxExcessAllocationLetterNo)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.TextBoxReducedAllocation)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TextBoxExcessAllocation)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBoxLastBill)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBoxProcessPaidReward)
        Me.Controls.Add(Me.RadioButtonPage2)
        Me.Controls.Add(Me.RadioButtonPage1)
        Me.Controls.Add(Me.ButtonExpenseBill)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.TextBoxBillRefNo)
        Me.Controls.Add(Me.TextBoxBillFor)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.ComboBoxBillFor)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TextBoxBINNo)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.TextBoxTINNo)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.DateTimePickerVoucherDate)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBoxVoucherNo)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.DateTimePickerTokenDate)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBoxTokenNo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBoxFinancialYear)
        Me.Controls.Add(Me.DateTimePickerFianancialYear)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ButtonVoid)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBoxVoidFor)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DateTimePickerBillDate)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextBoxBillNo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBoxNetAmount)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.ButtonSearch1)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxParticulars)
        Me.Controls.Add(Me.TextBoxInvoiceNo)
        Me.Controls.Add(Me.ButtonClearForm)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxBillAmount)
        Me.Controls.Add(Me.TextBoxReferenceNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxSupplierID)
        Me.Controls.Add(Me.LabelBillNo)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ButtonPrintVoucher)
        Me.Controls.Add(Me.TextBoxGenratedBillNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePickerReceiveDate)
        Me.Controls.Add(Me.ComboBoxSupplier)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LabelReceiveNo)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxBudgetBillReceiveNo)
        Me.Name = "BudgetBillGenerate"
        Me.Text = "BudgetBillGenerate"
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewBillAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewBills, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewDeductions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewDeductionAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBoxBillNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
