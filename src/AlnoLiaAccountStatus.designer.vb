Partial Class AlnoLiaAccountStatus
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        ButtonOwnersDrawing = New Button()
        DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn16 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn17 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn18 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn19 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn20 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn21 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn22 = New DataGridViewTextBoxColumn()
        DataGridView2D = New DataGridView()
        Date2D = New CalendarColumn()
        AccountName2D = New DataGridViewTextBoxColumn()
        VoucherNo2D = New DataGridViewButtonColumn()
        Amount2D = New DataGridViewTextBoxColumn()
        DataGridView1D = New DataGridView()
        Date1D = New CalendarColumn()
        AccountName1D = New DataGridViewTextBoxColumn()
        VoucherNo1D = New DataGridViewButtonColumn()
        Amount1D = New DataGridViewTextBoxColumn()
        ButtonRevenues = New Button()
        ButtonOtherBook = New Button()
        ButtonCashBook = New Button()
        ButtonCashTransfer = New Button()
        ButtonOwnersCapital = New Button()
        ButtonExpenses = New Button()
        DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn()
        ButtonInventoryAssets = New Button()
        Label2D = New Label()
        Label1D = New Label()
        TextBoxTotalAmount1D = New TextBox()
        TextBoxTotalAmount2D = New TextBox()
        ButtonInventoryRevenueAndExpenses = New Button()
        DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn()
        Qty2 = New DataGridViewTextBoxColumn()
        Label2 = New Label()
        Label1 = New Label()
        TextBoxTotalAmount1 = New TextBox()
        Date2 = New CalendarColumn()
        AccountName2 = New DataGridViewTextBoxColumn()
        TextBoxTotalAmount2 = New TextBox()
        DataGridView2 = New DataGridView()
        Amount2 = New DataGridViewTextBoxColumn()
        ButtonReceiptPayment = New Button()
        Label18 = New Label()
        Label19 = New Label()
        ButtonPrintPreview = New Button()
        Amount1 = New DataGridViewTextBoxColumn()
        Qty1 = New DataGridViewTextBoxColumn()
        AccountName1 = New DataGridViewTextBoxColumn()
        Date1 = New CalendarColumn()
        DateTimePickerDateTo = New DateTimePicker()
        DateTimePickerDateFrom = New DateTimePicker()
        DataGridView1 = New DataGridView()
        DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        CalendarColumn1 = New CalendarColumn()
        DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        CalendarColumn2 = New CalendarColumn()
        CalendarColumn3 = New CalendarColumn()
        DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn()
        TextBoxModule = New TextBox()
        Label3 = New Label()
        LabelModuleName = New Label()
        ButtonGeneralJournal = New Button()
        ButtonGeneralLedger = New Button()
        ButtonTrialBalance = New Button()
        ButtonIncomeStatement = New Button()
        ButtonBalanceSheet = New Button()
        LabelBeginingBalance = New Label()
        LabelClosingBalance = New Label()
        ButtonLiabilities = New Button()
        ButtonOwnersDeposit = New Button()
        RadioButtonBasicFormat = New RadioButton()
        RadioButtonFormat1 = New RadioButton()
        RadioButtonFormat2 = New RadioButton()
        ButtonAlnoLiaAssets = New Button()
        ButtonAlnoLiaLiabilities = New Button()
        CheckBoxHideBeginingBalance = New CheckBox()
        CType(DataGridView2D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView1D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' ButtonOwnersDrawing
        ' 
        ButtonOwnersDrawing.Anchor = AnchorStyles.Left
        ButtonOwnersDrawing.BackColor = Color.Teal
        ButtonOwnersDrawing.Cursor = Cursors.Hand
        ButtonOwnersDrawing.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonOwnersDrawing.ForeColor = Color.Yellow
        ButtonOwnersDrawing.Location = New Point(2, 294)
        ButtonOwnersDrawing.Name = "ButtonOwnersDrawing"
        ButtonOwnersDrawing.Size = New System.Drawing.Size(176, 35)
        ButtonOwnersDrawing.TabIndex = 1058
        ButtonOwnersDrawing.Text = "Owner's Drawing"
        ButtonOwnersDrawing.UseVisualStyleBackColor = False
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewTextBoxColumn14.HeaderText = "Defect7"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.Visible = False
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewTextBoxColumn15.HeaderText = "Defect8"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.Visible = False
        ' 
        ' DataGridViewTextBoxColumn16
        ' 
        DataGridViewTextBoxColumn16.HeaderText = "Defect9"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        DataGridViewTextBoxColumn16.Visible = False
        ' 
        ' DataGridViewTextBoxColumn17
        ' 
        DataGridViewTextBoxColumn17.HeaderText = "Defect10"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        DataGridViewTextBoxColumn17.Visible = False
        ' 
        ' DataGridViewTextBoxColumn18
        ' 
        DataGridViewTextBoxColumn18.HeaderText = "Defect11"
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        DataGridViewTextBoxColumn18.Visible = False
        ' 
        ' DataGridViewTextBoxColumn19
        ' 
        DataGridViewTextBoxColumn19.HeaderText = "Defect12"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        DataGridViewTextBoxColumn19.Visible = False
        ' 
        ' DataGridViewTextBoxColumn20
        ' 
        DataGridViewTextBoxColumn20.HeaderText = "Defect13"
        DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        DataGridViewTextBoxColumn20.Visible = False
        ' 
        ' DataGridViewTextBoxColumn21
        ' 
        DataGridViewTextBoxColumn21.HeaderText = "Defect14"
        DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        DataGridViewTextBoxColumn21.Visible = False
        ' 
        ' DataGridViewTextBoxColumn22
        ' 
        DataGridViewTextBoxColumn22.HeaderText = "Defect15"
        DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        DataGridViewTextBoxColumn22.Visible = False
        ' 
        ' DataGridView2D
        ' 
        DataGridView2D.AllowUserToAddRows = False
        DataGridView2D.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        DataGridView2D.BackgroundColor = Color.PaleTurquoise
        DataGridView2D.BorderStyle = BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = SystemColors.Control
        DataGridViewCellStyle1.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle1.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = DataGridViewTriState.True
        DataGridView2D.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DataGridView2D.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView2D.Columns.AddRange(New DataGridViewColumn() {Date2D, AccountName2D, VoucherNo2D, Amount2D})
        DataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = SystemColors.Window
        DataGridViewCellStyle2.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle2.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = DataGridViewTriState.False
        DataGridView2D.DefaultCellStyle = DataGridViewCellStyle2
        DataGridView2D.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView2D.Location = New Point(746, 336)
        DataGridView2D.Name = "DataGridView2D"
        DataGridView2D.ReadOnly = True
        DataGridView2D.RowHeadersWidth = 30
        DataGridViewCellStyle3.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridView2D.RowsDefaultCellStyle = DataGridViewCellStyle3
        DataGridView2D.SelectionMode = DataGridViewSelectionMode.CellSelect
        DataGridView2D.Size = New System.Drawing.Size(561, 216)
        DataGridView2D.TabIndex = 1045
        ' 
        ' Date2D
        ' 
        Date2D.HeaderText = "Date"
        Date2D.Name = "Date2D"
        Date2D.ReadOnly = True
        ' 
        ' AccountName2D
        ' 
        AccountName2D.HeaderText = "Account"
        AccountName2D.Name = "AccountName2D"
        AccountName2D.ReadOnly = True
        AccountName2D.Width = 180
        ' 
        ' VoucherNo2D
        ' 
        DataGridViewCellStyle4.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.ForeColor = Color.Navy
        VoucherNo2D.DefaultCellStyle = DataGridViewCellStyle4
        VoucherNo2D.HeaderText = "Voucher"
        VoucherNo2D.Name = "VoucherNo2D"
        VoucherNo2D.ReadOnly = True
        VoucherNo2D.Resizable = DataGridViewTriState.True
        VoucherNo2D.Width = 120
        ' 
        ' Amount2D
        ' 
        DataGridViewCellStyle5.Alignment = DataGridViewContentAlignment.MiddleRight
        Amount2D.DefaultCellStyle = DataGridViewCellStyle5
        Amount2D.HeaderText = "Amount"
        Amount2D.Name = "Amount2D"
        Amount2D.ReadOnly = True
        ' 
        ' DataGridView1D
        ' 
        DataGridView1D.AllowUserToAddRows = False
        DataGridView1D.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        DataGridView1D.BackgroundColor = Color.PaleTurquoise
        DataGridView1D.BorderStyle = BorderStyle.Fixed3D
        DataGridViewCellStyle6.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = SystemColors.Control
        DataGridViewCellStyle6.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle6.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = DataGridViewTriState.True
        DataGridView1D.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        DataGridView1D.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1D.Columns.AddRange(New DataGridViewColumn() {Date1D, AccountName1D, VoucherNo1D, Amount1D})
        DataGridViewCellStyle7.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = SystemColors.Window
        DataGridViewCellStyle7.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle7.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = DataGridViewTriState.False
        DataGridView1D.DefaultCellStyle = DataGridViewCellStyle7
        DataGridView1D.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView1D.Location = New Point(183, 336)
        DataGridView1D.Name = "DataGridView1D"
        DataGridView1D.ReadOnly = True
        DataGridView1D.RowHeadersWidth = 30
        DataGridViewCellStyle8.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridView1D.RowsDefaultCellStyle = DataGridViewCellStyle8
        DataGridView1D.SelectionMode = DataGridViewSelectionMode.CellSelect
        DataGridView1D.Size = New System.Drawing.Size(561, 216)
        DataGridView1D.TabIndex = 1044
        ' 
        ' Date1D
        ' 
        Date1D.HeaderText = "Date"
        Date1D.Name = "Date1D"
        Date1D.ReadOnly = True
        ' 
        ' AccountName1D
        ' 
        AccountName1D.HeaderText = "Account"
        AccountName1D.Name = "AccountName1D"
        AccountName1D.ReadOnly = True
        AccountName1D.Width = 180
        ' 
        ' VoucherNo1D
        ' 
        DataGridViewCellStyle9.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.ForeColor = Color.Navy
        VoucherNo1D.DefaultCellStyle = DataGridViewCellStyle9
        VoucherNo1D.HeaderText = "Voucher"
        VoucherNo1D.Name = "VoucherNo1D"
        VoucherNo1D.ReadOnly = True
        VoucherNo1D.Resizable = DataGridViewTriState.True
        VoucherNo1D.SortMode = DataGridViewColumnSortMode.Automatic
        VoucherNo1D.Width = 120
        ' 
        ' Amount1D
        ' 
        DataGridViewCellStyle10.Alignment = DataGridViewContentAlignment.MiddleRight
        Amount1D.DefaultCellStyle = DataGridViewCellStyle10
        Amount1D.HeaderText = "Amount"
        Amount1D.Name = "Amount1D"
        Amount1D.ReadOnly = True
        ' 
        ' ButtonRevenues
        ' 
        ButtonRevenues.Anchor = AnchorStyles.Left
        ButtonRevenues.BackColor = Color.Teal
        ButtonRevenues.Cursor = Cursors.Hand
        ButtonRevenues.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonRevenues.ForeColor = Color.Yellow
        ButtonRevenues.Location = New Point(2, 364)
        ButtonRevenues.Name = "ButtonRevenues"
        ButtonRevenues.Size = New System.Drawing.Size(176, 35)
        ButtonRevenues.TabIndex = 1059
        ButtonRevenues.Text = "Revenues"
        ButtonRevenues.UseVisualStyleBackColor = False
        ' 
        ' ButtonOtherBook
        ' 
        ButtonOtherBook.BackColor = Color.PaleTurquoise
        ButtonOtherBook.Cursor = Cursors.Hand
        ButtonOtherBook.FlatStyle = FlatStyle.Flat
        ButtonOtherBook.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonOtherBook.ForeColor = Color.Navy
        ButtonOtherBook.ImeMode = ImeMode.NoControl
        ButtonOtherBook.Location = New Point(571, 42)
        ButtonOtherBook.Name = "ButtonOtherBook"
        ButtonOtherBook.Size = New System.Drawing.Size(96, 33)
        ButtonOtherBook.TabIndex = 1057
        ButtonOtherBook.Text = "Other Book"
        ButtonOtherBook.UseVisualStyleBackColor = False
        ' 
        ' ButtonCashBook
        ' 
        ButtonCashBook.BackColor = Color.PaleTurquoise
        ButtonCashBook.Cursor = Cursors.Hand
        ButtonCashBook.FlatStyle = FlatStyle.Flat
        ButtonCashBook.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonCashBook.ForeColor = Color.Navy
        ButtonCashBook.ImeMode = ImeMode.NoControl
        ButtonCashBook.Location = New Point(478, 42)
        ButtonCashBook.Name = "ButtonCashBook"
        ButtonCashBook.Size = New System.Drawing.Size(94, 33)
        ButtonCashBook.TabIndex = 1056
        ButtonCashBook.Text = "Cash Book"
        ButtonCashBook.UseVisualStyleBackColor = False
        ' 
        ' ButtonCashTransfer
        ' 
        ButtonCashTransfer.Anchor = AnchorStyles.Left
        ButtonCashTransfer.BackColor = Color.Teal
        ButtonCashTransfer.Cursor = Cursors.Hand
        ButtonCashTransfer.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonCashTransfer.ForeColor = Color.Yellow
        ButtonCashTransfer.Location = New Point(2, 329)
        ButtonCashTransfer.Name = "ButtonCashTransfer"
        ButtonCashTransfer.Size = New System.Drawing.Size(176, 35)
        ButtonCashTransfer.TabIndex = 1054
        ButtonCashTransfer.Text = "Cash Transaction"
        ButtonCashTransfer.UseVisualStyleBackColor = False
        ' 
        ' ButtonOwnersCapital
        ' 
        ButtonOwnersCapital.Anchor = AnchorStyles.Left
        ButtonOwnersCapital.BackColor = Color.Teal
        ButtonOwnersCapital.Cursor = Cursors.Hand
        ButtonOwnersCapital.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonOwnersCapital.ForeColor = Color.Yellow
        ButtonOwnersCapital.Location = New Point(2, 224)
        ButtonOwnersCapital.Name = "ButtonOwnersCapital"
        ButtonOwnersCapital.Size = New System.Drawing.Size(176, 35)
        ButtonOwnersCapital.TabIndex = 1053
        ButtonOwnersCapital.Text = "Owner's Capital"
        ButtonOwnersCapital.UseVisualStyleBackColor = False
        ' 
        ' ButtonExpenses
        ' 
        ButtonExpenses.Anchor = AnchorStyles.Left
        ButtonExpenses.BackColor = Color.Teal
        ButtonExpenses.Cursor = Cursors.Hand
        ButtonExpenses.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonExpenses.ForeColor = Color.Yellow
        ButtonExpenses.Location = New Point(2, 399)
        ButtonExpenses.Name = "ButtonExpenses"
        ButtonExpenses.Size = New System.Drawing.Size(176, 35)
        ButtonExpenses.TabIndex = 1052
        ButtonExpenses.Text = "Expenses"
        ButtonExpenses.UseVisualStyleBackColor = False
        ' 
        ' DataGridViewTextBoxColumn13
        ' 
        DataGridViewTextBoxColumn13.HeaderText = "Defect6"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.Visible = False
        ' 
        ' ButtonInventoryAssets
        ' 
        ButtonInventoryAssets.BackColor = Color.PaleTurquoise
        ButtonInventoryAssets.Cursor = Cursors.Hand
        ButtonInventoryAssets.FlatStyle = FlatStyle.Flat
        ButtonInventoryAssets.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonInventoryAssets.ForeColor = Color.Navy
        ButtonInventoryAssets.ImeMode = ImeMode.NoControl
        ButtonInventoryAssets.Location = New Point(969, 42)
        ButtonInventoryAssets.Name = "ButtonInventoryAssets"
        ButtonInventoryAssets.Size = New System.Drawing.Size(64, 33)
        ButtonInventoryAssets.TabIndex = 1051
        ButtonInventoryAssets.Text = "Assets"
        ButtonInventoryAssets.UseVisualStyleBackColor = False
        ' 
        ' Label2D
        ' 
        Label2D.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label2D.BackColor = Color.White
        Label2D.BorderStyle = BorderStyle.FixedSingle
        Label2D.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold)
        Label2D.ForeColor = Color.DarkSlateGray
        Label2D.ImeMode = ImeMode.NoControl
        Label2D.Location = New Point(746, 309)
        Label2D.Name = "Label2D"
        Label2D.Size = New System.Drawing.Size(561, 26)
        Label2D.TabIndex = 1049
        Label2D.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label1D
        ' 
        Label1D.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        Label1D.BackColor = Color.White
        Label1D.BorderStyle = BorderStyle.FixedSingle
        Label1D.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold)
        Label1D.ForeColor = Color.DarkSlateGray
        Label1D.ImeMode = ImeMode.NoControl
        Label1D.Location = New Point(183, 309)
        Label1D.Name = "Label1D"
        Label1D.Size = New System.Drawing.Size(561, 26)
        Label1D.TabIndex = 1048
        Label1D.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TextBoxTotalAmount1D
        ' 
        TextBoxTotalAmount1D.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxTotalAmount1D.BackColor = Color.DarkGreen
        TextBoxTotalAmount1D.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TextBoxTotalAmount1D.ForeColor = Color.Yellow
        TextBoxTotalAmount1D.Location = New Point(571, 554)
        TextBoxTotalAmount1D.Name = "TextBoxTotalAmount1D"
        TextBoxTotalAmount1D.Size = New System.Drawing.Size(145, 23)
        TextBoxTotalAmount1D.TabIndex = 1047
        TextBoxTotalAmount1D.TextAlign = HorizontalAlignment.Right
        ' 
        ' TextBoxTotalAmount2D
        ' 
        TextBoxTotalAmount2D.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxTotalAmount2D.BackColor = Color.DarkGreen
        TextBoxTotalAmount2D.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TextBoxTotalAmount2D.ForeColor = Color.Yellow
        TextBoxTotalAmount2D.Location = New Point(1134, 554)
        TextBoxTotalAmount2D.Name = "TextBoxTotalAmount2D"
        TextBoxTotalAmount2D.Size = New System.Drawing.Size(145, 23)
        TextBoxTotalAmount2D.TabIndex = 1046
        TextBoxTotalAmount2D.TextAlign = HorizontalAlignment.Right
        ' 
        ' ButtonInventoryRevenueAndExpenses
        ' 
        ButtonInventoryRevenueAndExpenses.BackColor = Color.PaleTurquoise
        ButtonInventoryRevenueAndExpenses.Cursor = Cursors.Hand
        ButtonInventoryRevenueAndExpenses.FlatStyle = FlatStyle.Flat
        ButtonInventoryRevenueAndExpenses.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonInventoryRevenueAndExpenses.ForeColor = Color.Navy
        ButtonInventoryRevenueAndExpenses.ImeMode = ImeMode.NoControl
        ButtonInventoryRevenueAndExpenses.Location = New Point(810, 42)
        ButtonInventoryRevenueAndExpenses.Name = "ButtonInventoryRevenueAndExpenses"
        ButtonInventoryRevenueAndExpenses.Size = New System.Drawing.Size(160, 33)
        ButtonInventoryRevenueAndExpenses.TabIndex = 1050
        ButtonInventoryRevenueAndExpenses.Text = "Revenue && Expenses"
        ButtonInventoryRevenueAndExpenses.UseVisualStyleBackColor = False
        ' 
        ' DataGridViewTextBoxColumn12
        ' 
        DataGridViewTextBoxColumn12.HeaderText = "Defect5"
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.Visible = False
        ' 
        ' Qty2
        ' 
        DataGridViewCellStyle11.Alignment = DataGridViewContentAlignment.MiddleCenter
        Qty2.DefaultCellStyle = DataGridViewCellStyle11
        Qty2.HeaderText = "Qty"
        Qty2.Name = "Qty2"
        Qty2.ReadOnly = True
        Qty2.Resizable = DataGridViewTriState.True
        Qty2.SortMode = DataGridViewColumnSortMode.NotSortable
        Qty2.Width = 60
        ' 
        ' Label2
        ' 
        Label2.BackColor = Color.DarkGreen
        Label2.BorderStyle = BorderStyle.Fixed3D
        Label2.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold Or FontStyle.Italic)
        Label2.ForeColor = Color.Yellow
        Label2.ImeMode = ImeMode.NoControl
        Label2.Location = New Point(747, 114)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(412, 26)
        Label2.TabIndex = 1043
        Label2.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label1
        ' 
        Label1.BackColor = Color.DarkGreen
        Label1.BorderStyle = BorderStyle.Fixed3D
        Label1.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold Or FontStyle.Italic)
        Label1.ForeColor = Color.Yellow
        Label1.ImeMode = ImeMode.NoControl
        Label1.Location = New Point(183, 114)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(414, 26)
        Label1.TabIndex = 1042
        Label1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TextBoxTotalAmount1
        ' 
        TextBoxTotalAmount1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxTotalAmount1.BackColor = Color.DarkGreen
        TextBoxTotalAmount1.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TextBoxTotalAmount1.ForeColor = Color.Yellow
        TextBoxTotalAmount1.Location = New Point(571, 284)
        TextBoxTotalAmount1.Name = "TextBoxTotalAmount1"
        TextBoxTotalAmount1.Size = New System.Drawing.Size(145, 23)
        TextBoxTotalAmount1.TabIndex = 1041
        TextBoxTotalAmount1.TextAlign = HorizontalAlignment.Right
        ' 
        ' Date2
        ' 
        DataGridViewCellStyle12.Format = "dd/MM/yyyy"
        Date2.DefaultCellStyle = DataGridViewCellStyle12
        Date2.HeaderText = "Date"
        Date2.Name = "Date2"
        Date2.ReadOnly = True
        ' 
        ' AccountName2
        ' 
        AccountName2.HeaderText = "Account"
        AccountName2.Name = "AccountName2"
        AccountName2.ReadOnly = True
        AccountName2.Width = 240
        ' 
        ' TextBoxTotalAmount2
        ' 
        TextBoxTotalAmount2.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        TextBoxTotalAmount2.BackColor = Color.DarkGreen
        TextBoxTotalAmount2.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TextBoxTotalAmount2.ForeColor = Color.Yellow
        TextBoxTotalAmount2.Location = New Point(1134, 284)
        TextBoxTotalAmount2.Name = "TextBoxTotalAmount2"
        TextBoxTotalAmount2.Size = New System.Drawing.Size(145, 23)
        TextBoxTotalAmount2.TabIndex = 1040
        TextBoxTotalAmount2.TextAlign = HorizontalAlignment.Right
        ' 
        ' DataGridView2
        ' 
        DataGridView2.AllowUserToAddRows = False
        DataGridView2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        DataGridView2.BackgroundColor = Color.PaleTurquoise
        DataGridView2.BorderStyle = BorderStyle.Fixed3D
        DataGridViewCellStyle13.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = SystemColors.Control
        DataGridViewCellStyle13.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle13.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = DataGridViewTriState.True
        DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        DataGridView2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView2.Columns.AddRange(New DataGridViewColumn() {Date2, AccountName2, Qty2, Amount2})
        DataGridViewCellStyle14.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = SystemColors.Window
        DataGridViewCellStyle14.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle14.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = DataGridViewTriState.False
        DataGridView2.DefaultCellStyle = DataGridViewCellStyle14
        DataGridView2.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView2.Location = New Point(746, 142)
        DataGridView2.Name = "DataGridView2"
        DataGridView2.ReadOnly = True
        DataGridViewCellStyle15.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = SystemColors.Control
        DataGridViewCellStyle15.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle15.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = DataGridViewTriState.True
        DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        DataGridView2.RowHeadersWidth = 30
        DataGridViewCellStyle16.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle16
        DataGridView2.SelectionMode = DataGridViewSelectionMode.CellSelect
        DataGridView2.Size = New System.Drawing.Size(561, 138)
        DataGridView2.TabIndex = 1039
        ' 
        ' Amount2
        ' 
        DataGridViewCellStyle17.Alignment = DataGridViewContentAlignment.MiddleRight
        Amount2.DefaultCellStyle = DataGridViewCellStyle17
        Amount2.HeaderText = "Amount"
        Amount2.Name = "Amount2"
        Amount2.ReadOnly = True
        ' 
        ' ButtonReceiptPayment
        ' 
        ButtonReceiptPayment.BackColor = Color.PaleTurquoise
        ButtonReceiptPayment.Cursor = Cursors.Hand
        ButtonReceiptPayment.FlatStyle = FlatStyle.Flat
        ButtonReceiptPayment.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonReceiptPayment.ForeColor = Color.Navy
        ButtonReceiptPayment.ImeMode = ImeMode.NoControl
        ButtonReceiptPayment.Location = New Point(666, 42)
        ButtonReceiptPayment.Name = "ButtonReceiptPayment"
        ButtonReceiptPayment.Size = New System.Drawing.Size(145, 33)
        ButtonReceiptPayment.TabIndex = 1038
        ButtonReceiptPayment.Text = "&Receipt && Payment"
        ButtonReceiptPayment.UseVisualStyleBackColor = False
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold)
        Label18.ForeColor = Color.LightGreen
        Label18.ImeMode = ImeMode.NoControl
        Label18.Location = New Point(185, 79)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(29, 20)
        Label18.TabIndex = 1037
        Label18.Text = "To"
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold)
        Label19.ForeColor = Color.LightGreen
        Label19.ImeMode = ImeMode.NoControl
        Label19.Location = New Point(184, 52)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(50, 20)
        Label19.TabIndex = 1036
        Label19.Text = "From"
        ' 
        ' ButtonPrintPreview
        ' 
        ButtonPrintPreview.BackColor = Color.LightGreen
        ButtonPrintPreview.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonPrintPreview.ForeColor = Color.FromArgb(CByte(0), CByte(0), CByte(64))
        ButtonPrintPreview.ImeMode = ImeMode.NoControl
        ButtonPrintPreview.Location = New Point(1237, 42)
        ButtonPrintPreview.Name = "ButtonPrintPreview"
        ButtonPrintPreview.Size = New System.Drawing.Size(73, 69)
        ButtonPrintPreview.TabIndex = 1033
        ButtonPrintPreview.Text = "&Print Preview"
        ButtonPrintPreview.UseVisualStyleBackColor = False
        ' 
        ' Amount1
        ' 
        DataGridViewCellStyle18.Alignment = DataGridViewContentAlignment.MiddleRight
        Amount1.DefaultCellStyle = DataGridViewCellStyle18
        Amount1.HeaderText = "Amount"
        Amount1.Name = "Amount1"
        Amount1.ReadOnly = True
        ' 
        ' Qty1
        ' 
        DataGridViewCellStyle19.Alignment = DataGridViewContentAlignment.MiddleCenter
        Qty1.DefaultCellStyle = DataGridViewCellStyle19
        Qty1.HeaderText = "Qty"
        Qty1.Name = "Qty1"
        Qty1.ReadOnly = True
        Qty1.Width = 60
        ' 
        ' AccountName1
        ' 
        AccountName1.HeaderText = "Account"
        AccountName1.Name = "AccountName1"
        AccountName1.ReadOnly = True
        AccountName1.Width = 240
        ' 
        ' Date1
        ' 
        DataGridViewCellStyle20.Format = "dd/MM/yyyy"
        Date1.DefaultCellStyle = DataGridViewCellStyle20
        Date1.HeaderText = "Date"
        Date1.Name = "Date1"
        Date1.ReadOnly = True
        ' 
        ' DateTimePickerDateTo
        ' 
        DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        DateTimePickerDateTo.Font = New Font("Microsoft Sans Serif", 12.0F)
        DateTimePickerDateTo.Format = DateTimePickerFormat.Custom
        DateTimePickerDateTo.Location = New Point(243, 76)
        DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        DateTimePickerDateTo.Size = New System.Drawing.Size(122, 26)
        DateTimePickerDateTo.TabIndex = 1035
        ' 
        ' DateTimePickerDateFrom
        ' 
        DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        DateTimePickerDateFrom.Font = New Font("Microsoft Sans Serif", 12.0F)
        DateTimePickerDateFrom.Format = DateTimePickerFormat.Custom
        DateTimePickerDateFrom.Location = New Point(243, 49)
        DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        DateTimePickerDateFrom.Size = New System.Drawing.Size(122, 26)
        DateTimePickerDateFrom.TabIndex = 1034
        ' 
        ' DataGridView1
        ' 
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        DataGridView1.BackgroundColor = Color.PaleTurquoise
        DataGridView1.BorderStyle = BorderStyle.Fixed3D
        DataGridViewCellStyle21.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = SystemColors.Control
        DataGridViewCellStyle21.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle21.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = DataGridViewTriState.True
        DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New DataGridViewColumn() {Date1, AccountName1, Qty1, Amount1})
        DataGridViewCellStyle22.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = SystemColors.Window
        DataGridViewCellStyle22.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle22.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = DataGridViewTriState.False
        DataGridView1.DefaultCellStyle = DataGridViewCellStyle22
        DataGridView1.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView1.Location = New Point(183, 142)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.ReadOnly = True
        DataGridViewCellStyle23.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = SystemColors.Control
        DataGridViewCellStyle23.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridViewCellStyle23.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = DataGridViewTriState.True
        DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        DataGridView1.RowHeadersWidth = 30
        DataGridViewCellStyle24.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle24
        DataGridView1.SelectionMode = DataGridViewSelectionMode.CellSelect
        DataGridView1.Size = New System.Drawing.Size(561, 138)
        DataGridView1.TabIndex = 1032
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewTextBoxColumn11.HeaderText = "Defect4"
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.Visible = False
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewTextBoxColumn1.HeaderText = "ScheduleOn"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.Width = 120
        ' 
        ' CalendarColumn1
        ' 
        CalendarColumn1.HeaderText = "Date"
        CalendarColumn1.Name = "CalendarColumn1"
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewTextBoxColumn2.HeaderText = "Sales Order"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewTextBoxColumn3.HeaderText = "Production No"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.Width = 400
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewTextBoxColumn4.HeaderText = "StyleNo"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Width = 300
        ' 
        ' CalendarColumn2
        ' 
        CalendarColumn2.HeaderText = "Date"
        CalendarColumn2.Name = "CalendarColumn2"
        ' 
        ' CalendarColumn3
        ' 
        CalendarColumn3.HeaderText = "Voucher"
        CalendarColumn3.Name = "CalendarColumn3"
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewTextBoxColumn5.HeaderText = "Style Qty"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewCellStyle25.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle25
        DataGridViewTextBoxColumn6.HeaderText = "Distribute Quantity"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.Width = 70
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewTextBoxColumn7.HeaderText = "QC Type"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewTextBoxColumn8.HeaderText = "Defect1"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.Visible = False
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewTextBoxColumn9.HeaderText = "Defect2"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.Visible = False
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewTextBoxColumn10.HeaderText = "Defect3"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.Visible = False
        ' 
        ' TextBoxModule
        ' 
        TextBoxModule.BorderStyle = BorderStyle.FixedSingle
        TextBoxModule.Enabled = False
        TextBoxModule.Location = New Point(55, 6)
        TextBoxModule.Name = "TextBoxModule"
        TextBoxModule.Size = New System.Drawing.Size(22, 20)
        TextBoxModule.TabIndex = 1061
        TextBoxModule.TextAlign = HorizontalAlignment.Center
        TextBoxModule.Visible = False
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label3.ForeColor = Color.White
        Label3.Location = New Point(5, 10)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(48, 13)
        Label3.TabIndex = 1060
        Label3.Text = "Module"
        Label3.Visible = False
        ' 
        ' LabelModuleName
        ' 
        LabelModuleName.BorderStyle = BorderStyle.FixedSingle
        LabelModuleName.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelModuleName.ForeColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        LabelModuleName.Location = New Point(188, 5)
        LabelModuleName.Name = "LabelModuleName"
        LabelModuleName.Size = New System.Drawing.Size(1114, 21)
        LabelModuleName.TabIndex = 1062
        LabelModuleName.Text = "Module Name"
        LabelModuleName.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' ButtonGeneralJournal
        ' 
        ButtonGeneralJournal.BackColor = Color.PaleTurquoise
        ButtonGeneralJournal.Cursor = Cursors.Hand
        ButtonGeneralJournal.FlatStyle = FlatStyle.Flat
        ButtonGeneralJournal.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonGeneralJournal.ForeColor = Color.Navy
        ButtonGeneralJournal.ImeMode = ImeMode.NoControl
        ButtonGeneralJournal.Location = New Point(478, 75)
        ButtonGeneralJournal.Name = "ButtonGeneralJournal"
        ButtonGeneralJournal.Size = New System.Drawing.Size(128, 33)
        ButtonGeneralJournal.TabIndex = 1064
        ButtonGeneralJournal.Text = "General Journal"
        ButtonGeneralJournal.UseVisualStyleBackColor = True
        ' 
        ' ButtonGeneralLedger
        ' 
        ButtonGeneralLedger.BackColor = Color.PaleTurquoise
        ButtonGeneralLedger.Cursor = Cursors.Hand
        ButtonGeneralLedger.FlatStyle = FlatStyle.Flat
        ButtonGeneralLedger.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonGeneralLedger.ForeColor = Color.Navy
        ButtonGeneralLedger.ImeMode = ImeMode.NoControl
        ButtonGeneralLedger.Location = New Point(605, 75)
        ButtonGeneralLedger.Name = "ButtonGeneralLedger"
        ButtonGeneralLedger.Size = New System.Drawing.Size(128, 33)
        ButtonGeneralLedger.TabIndex = 1065
        ButtonGeneralLedger.Text = "General Ledger"
        ButtonGeneralLedger.UseVisualStyleBackColor = True
        ' 
        ' ButtonTrialBalance
        ' 
        ButtonTrialBalance.BackColor = Color.PaleTurquoise
        ButtonTrialBalance.Cursor = Cursors.Hand
        ButtonTrialBalance.FlatStyle = FlatStyle.Flat
        ButtonTrialBalance.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonTrialBalance.ForeColor = Color.Navy
        ButtonTrialBalance.ImeMode = ImeMode.NoControl
        ButtonTrialBalance.Location = New Point(732, 75)
        ButtonTrialBalance.Name = "ButtonTrialBalance"
        ButtonTrialBalance.Size = New System.Drawing.Size(105, 33)
        ButtonTrialBalance.TabIndex = 1066
        ButtonTrialBalance.Text = "Trial Balance"
        ButtonTrialBalance.UseVisualStyleBackColor = True
        ' 
        ' ButtonIncomeStatement
        ' 
        ButtonIncomeStatement.BackColor = Color.PaleTurquoise
        ButtonIncomeStatement.Cursor = Cursors.Hand
        ButtonIncomeStatement.FlatStyle = FlatStyle.Flat
        ButtonIncomeStatement.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonIncomeStatement.ForeColor = Color.Navy
        ButtonIncomeStatement.ImeMode = ImeMode.NoControl
        ButtonIncomeStatement.Location = New Point(836, 75)
        ButtonIncomeStatement.Name = "ButtonIncomeStatement"
        ButtonIncomeStatement.Size = New System.Drawing.Size(146, 33)
        ButtonIncomeStatement.TabIndex = 1067
        ButtonIncomeStatement.Text = "Income Statement"
        ButtonIncomeStatement.UseVisualStyleBackColor = True
        ' 
        ' ButtonBalanceSheet
        ' 
        ButtonBalanceSheet.BackColor = Color.PaleTurquoise
        ButtonBalanceSheet.Cursor = Cursors.Hand
        ButtonBalanceSheet.FlatStyle = FlatStyle.Flat
        ButtonBalanceSheet.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonBalanceSheet.ForeColor = Color.Navy
        ButtonBalanceSheet.ImeMode = ImeMode.NoControl
        ButtonBalanceSheet.Location = New Point(981, 75)
        ButtonBalanceSheet.Name = "ButtonBalanceSheet"
        ButtonBalanceSheet.Size = New System.Drawing.Size(129, 33)
        ButtonBalanceSheet.TabIndex = 1068
        ButtonBalanceSheet.Text = "Balance Sheet"
        ButtonBalanceSheet.UseVisualStyleBackColor = True
        ' 
        ' LabelBeginingBalance
        ' 
        LabelBeginingBalance.BackColor = Color.DarkGreen
        LabelBeginingBalance.BorderStyle = BorderStyle.Fixed3D
        LabelBeginingBalance.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold Or FontStyle.Italic)
        LabelBeginingBalance.ForeColor = Color.Yellow
        LabelBeginingBalance.ImeMode = ImeMode.NoControl
        LabelBeginingBalance.Location = New Point(599, 114)
        LabelBeginingBalance.Name = "LabelBeginingBalance"
        LabelBeginingBalance.Size = New System.Drawing.Size(145, 26)
        LabelBeginingBalance.TabIndex = 1071
        LabelBeginingBalance.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LabelClosingBalance
        ' 
        LabelClosingBalance.BackColor = Color.DarkGreen
        LabelClosingBalance.BorderStyle = BorderStyle.Fixed3D
        LabelClosingBalance.Font = New Font("Microsoft Sans Serif", 12.0F, FontStyle.Bold Or FontStyle.Italic)
        LabelClosingBalance.ForeColor = Color.Yellow
        LabelClosingBalance.ImeMode = ImeMode.NoControl
        LabelClosingBalance.Location = New Point(1162, 114)
        LabelClosingBalance.Name = "LabelClosingBalance"
        LabelClosingBalance.Size = New System.Drawing.Size(145, 26)
        LabelClosingBalance.TabIndex = 1072
        LabelClosingBalance.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' ButtonLiabilities
        ' 
        ButtonLiabilities.BackColor = Color.PaleTurquoise
        ButtonLiabilities.Cursor = Cursors.Hand
        ButtonLiabilities.FlatStyle = FlatStyle.Flat
        ButtonLiabilities.Font = New Font("Microsoft Sans Serif", 11.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ButtonLiabilities.ForeColor = Color.Navy
        ButtonLiabilities.ImeMode = ImeMode.NoControl
        ButtonLiabilities.Location = New Point(1032, 42)
        ButtonLiabilities.Name = "ButtonLiabilities"
        ButtonLiabilities.Size = New System.Drawing.Size(78, 33)
        ButtonLiabilities.TabIndex = 1073
        ButtonLiabilities.Text = "Liabilities"
        ButtonLiabilities.UseVisualStyleBackColor = False
        ' 
        ' ButtonOwnersDeposit
        ' 
        ButtonOwnersDeposit.Anchor = AnchorStyles.Left
        ButtonOwnersDeposit.BackColor = Color.Teal
        ButtonOwnersDeposit.Cursor = Cursors.Hand
        ButtonOwnersDeposit.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonOwnersDeposit.ForeColor = Color.Yellow
        ButtonOwnersDeposit.Location = New Point(2, 259)
        ButtonOwnersDeposit.Name = "ButtonOwnersDeposit"
        ButtonOwnersDeposit.Size = New System.Drawing.Size(176, 35)
        ButtonOwnersDeposit.TabIndex = 1074
        ButtonOwnersDeposit.Text = "Owner's Deposit"
        ButtonOwnersDeposit.UseVisualStyleBackColor = False
        ' 
        ' RadioButtonBasicFormat
        ' 
        RadioButtonBasicFormat.AutoSize = True
        RadioButtonBasicFormat.Checked = True
        RadioButtonBasicFormat.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RadioButtonBasicFormat.ForeColor = Color.White
        RadioButtonBasicFormat.Location = New Point(1126, 44)
        RadioButtonBasicFormat.Name = "RadioButtonBasicFormat"
        RadioButtonBasicFormat.Size = New System.Drawing.Size(108, 21)
        RadioButtonBasicFormat.TabIndex = 1075
        RadioButtonBasicFormat.TabStop = True
        RadioButtonBasicFormat.Text = "Basic Format"
        RadioButtonBasicFormat.UseVisualStyleBackColor = True
        ' 
        ' RadioButtonFormat1
        ' 
        RadioButtonFormat1.AutoSize = True
        RadioButtonFormat1.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RadioButtonFormat1.ForeColor = Color.White
        RadioButtonFormat1.Location = New Point(1126, 64)
        RadioButtonFormat1.Name = "RadioButtonFormat1"
        RadioButtonFormat1.Size = New System.Drawing.Size(82, 21)
        RadioButtonFormat1.TabIndex = 1076
        RadioButtonFormat1.TabStop = True
        RadioButtonFormat1.Text = "Format 1"
        RadioButtonFormat1.UseVisualStyleBackColor = True
        ' 
        ' RadioButtonFormat2
        ' 
        RadioButtonFormat2.AutoSize = True
        RadioButtonFormat2.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RadioButtonFormat2.ForeColor = Color.White
        RadioButtonFormat2.Location = New Point(1126, 85)
        RadioButtonFormat2.Name = "RadioButtonFormat2"
        RadioButtonFormat2.Size = New System.Drawing.Size(82, 21)
        RadioButtonFormat2.TabIndex = 1077
        RadioButtonFormat2.TabStop = True
        RadioButtonFormat2.Text = "Format 2"
        RadioButtonFormat2.UseVisualStyleBackColor = True
        ' 
        ' ButtonAlnoLiaAssets
        ' 
        ButtonAlnoLiaAssets.Anchor = AnchorStyles.Left
        ButtonAlnoLiaAssets.BackColor = Color.Teal
        ButtonAlnoLiaAssets.Cursor = Cursors.Hand
        ButtonAlnoLiaAssets.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonAlnoLiaAssets.ForeColor = Color.Yellow
        ButtonAlnoLiaAssets.Location = New Point(2, 154)
        ButtonAlnoLiaAssets.Name = "ButtonAlnoLiaAssets"
        ButtonAlnoLiaAssets.Size = New System.Drawing.Size(176, 35)
        ButtonAlnoLiaAssets.TabIndex = 1078
        ButtonAlnoLiaAssets.Text = "Assets"
        ButtonAlnoLiaAssets.UseVisualStyleBackColor = False
        ' 
        ' ButtonAlnoLiaLiabilities
        ' 
        ButtonAlnoLiaLiabilities.Anchor = AnchorStyles.Left
        ButtonAlnoLiaLiabilities.BackColor = Color.Teal
        ButtonAlnoLiaLiabilities.Cursor = Cursors.Hand
        ButtonAlnoLiaLiabilities.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ButtonAlnoLiaLiabilities.ForeColor = Color.Yellow
        ButtonAlnoLiaLiabilities.Location = New Point(2, 189)
        ButtonAlnoLiaLiabilities.Name = "ButtonAlnoLiaLiabilities"
        ButtonAlnoLiaLiabilities.Size = New System.Drawing.Size(176, 35)
        ButtonAlnoLiaLiabilities.TabIndex = 1079
        ButtonAlnoLiaLiabilities.Text = "Liabilities"
        ButtonAlnoLiaLiabilities.UseVisualStyleBackColor = False
        ' 
        ' CheckBoxHideBeginingBalance
        ' 
        CheckBoxHideBeginingBalance.Font = New Font("Microsoft Sans Serif", 10.0F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CheckBoxHideBeginingBalance.ForeColor = Color.White
        CheckBoxHideBeginingBalance.Location = New Point(379, 44)
        CheckBoxHideBeginingBalance.Name = "CheckBoxHideBeginingBalance"
        CheckBoxHideBeginingBalance.Size = New System.Drawing.Size(95, 62)
        CheckBoxHideBeginingBalance.TabIndex = 1080
        CheckBoxHideBeginingBalance.Text = "Hide Beginning Balance"
        CheckBoxHideBeginingBalance.UseVisualStyleBackColor = True
        ' 
        ' AlnoLiaAccountStatus
        ' 
        AutoScaleDimensions = New SizeF(6.0F, 13.0F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.DarkGreen
        ClientSize = New System.Drawing.Size(1409, 600)
        Controls.Add(CheckBoxHideBeginingBalance)
        Controls.Add(ButtonAlnoLiaLiabilities)
        Controls.Add(ButtonAlnoLiaAssets)
        Controls.Add(RadioButtonFormat2)
        Controls.Add(RadioButtonFormat1)
        Controls.Add(RadioButtonBasicFormat)
        Controls.Add(ButtonOwnersDeposit)
        Controls.Add(ButtonLiabilities)
        Controls.Add(LabelClosingBalance)
        Controls.Add(LabelBeginingBalance)
        Controls.Add(ButtonBalanceSheet)
        Controls.Add(ButtonIncomeStatement)
        Controls.Add(ButtonTrialBalance)
        Controls.Add(ButtonGeneralLedger)
        Controls.Add(ButtonGeneralJournal)
        Controls.Add(LabelModuleName)
        Controls.Add(TextBoxModule)
        Controls.Add(Label3)
        Controls.Add(ButtonOwnersDrawing)
        Controls.Add(DataGridView2D)
        Controls.Add(DataGridView1D)
        Controls.Add(ButtonRevenues)
        Controls.Add(ButtonOtherBook)
        Controls.Add(ButtonCashBook)
        Controls.Add(ButtonCashTransfer)
        Controls.Add(ButtonOwnersCapital)
        Controls.Add(ButtonExpenses)
        Controls.Add(ButtonInventoryAssets)
        Controls.Add(Label2D)
        Controls.Add(Label1D)
        Controls.Add(TextBoxTotalAmount1D)
        Controls.Add(TextBoxTotalAmount2D)
        Controls.Add(ButtonInventoryRevenueAndExpenses)
        Controls.Add(Label2)
        Controls.Add(Label1)
        Controls.Add(TextBoxTotalAmount1)
        Controls.Add(TextBoxTotalAmount2)
        Controls.Add(DataGridView2)
        Controls.Add(ButtonReceiptPayment)
        Controls.Add(Label18)
        Controls.Add(Label19)
        Controls.Add(ButtonPrintPreview)
        Controls.Add(DateTimePickerDateTo)
        Controls.Add(DateTimePickerDateFrom)
        Controls.Add(DataGridView1)
        Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Name = "AlnoLiaAccountStatus"
        Text = "AlnoLiaAccountStatus"
        CType(DataGridView2D, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView1D, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
