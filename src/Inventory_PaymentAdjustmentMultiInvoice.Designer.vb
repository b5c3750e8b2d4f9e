Partial Class Inventory_PaymentAdjustmentMultiInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inventory_PaymentAdjustmentMultiInvoice))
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.InvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiptNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdjustmentDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdjustmentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentEntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerSaleTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerSaleDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxSearchTrack = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxSearchInvoice = New System.Windows.Forms.TextBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.DateTimePickerSaleDateTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DateTimePickerSaleTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNo = New System.Windows.Forms.TextBox()
        Me.LabelInvoices = New System.Windows.Forms.Label()
        Me.LabelTotalAmount = New System.Windows.Forms.Label()
        Me.LabelPaymentDetails = New System.Windows.Forms.Label()
        Me.LabelPaidAmount = New System.Windows.Forms.Label()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TextBoxPaidAmount = New System.Windows.Forms.TextBox()
        Me.LabelCreditAmount = New System.Windows.Forms.Label()
        Me.TextBoxCreditAmount = New System.Windows.Forms.TextBox()
        Me.LabelPayment = New System.Windows.Forms.Label()
        Me.TextBoxPayment = New System.Windows.Forms.TextBox()
        Me.ButtonPrintMoneyReceipt = New System.Windows.Forms.Button()
        Me.TextBoxPaymentDetails = New System.Windows.Forms.TextBox()
        Me.ComboBoxAdjustmentType = New System.Windows.Forms.ComboBox()
        Me.TextBoxReceiptNo = New System.Windows.Forms.TextBox()
        Me.LabelReceiptNo = New System.Windows.Forms.Label()
        Me.LabelAdjustmentDate = New System.Windows.Forms.Label()
        Me.DateTimePickerAdjustmentDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelAdjustmentType = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBoxPOSPrint = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DateTimePickerAdjustmentTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerAdjustmentFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonAddItem = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceForAddItem = New System.Windows.Forms.TextBox()
        Me.TextBoxSalesDateAddItem = New System.Windows.Forms.TextBox()
        Me.ComboBoxItemName = New System.Windows.Forms.ComboBox()
        Me.DataGridViewInvoiceItems = New System.Windows.Forms.DataGridView()
        Me.PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Item_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Item_Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Item_Sale_Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Item_Cost_Price = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxAddItemSalePrice = New System.Windows.Forms.TextBox()
        Me.TextBoxAddQuantity = New System.Windows.Forms.TextBox()
        Me.GroupBoxAddItem = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxAddItemCostPrice = New System.Windows.Forms.TextBox()
        Me.TextBoxAddItemCode = New System.Windows.Forms.TextBox()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.TextBoxSpecialDiscount = New System.Windows.Forms.TextBox()
        Me.LabelSpecialDiscount = New System.Windows.Forms.Label()
        Me.LabelNewCredit = New System.Windows.Forms.Label()
        Me.TextBoxSpecialDiscountFor = New System.Windows.Forms.TextBox()
        Me.LabelSpecialDiscountFor = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LabelMaxLimit = New System.Windows.Forms.Label()
        Me.LabelMaxLimitPercent = New System.Windows.Forms.Label()
        Me.ComboBoxBankAccount = New System.Windows.Forms.ComboBox()
        Me.LabelSelectAll = New System.Windows.Forms.Label()
        Me.TextBoxTotalReturn = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxTrackReturn = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxTrackDue = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxDiscount = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxTrackReturnCash = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBoxTrackReturn = New System.Windows.Forms.GroupBox()
        Me.DataGridViewTrack = New System.Windows.Forms.DataGridView()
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
        Me.DataGridViewNoDue = New System.Windows.Forms.DataGridView()
        Me.SelectInvoice = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TrackNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Customer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Invoice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleDates = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discounts = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SpecialDiscountOnPayment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReturnAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SelectInvoice1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TrackNumber1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Customer1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Invoice1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleDates1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Credit1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discounts1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SpecialDiscountOnPayment1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReturnAmount1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxSearch.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewInvoiceItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAddItem.SuspendLayout()
        Me.GroupBoxTrackReturn.SuspendLayout()
        CType(Me.DataGridViewTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewNoDue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectInvoice, Me.TrackNumber, Me.Customer, Me.Invoice, Me.SaleDates, Me.Credit, Me.Total, Me.Discounts, Me.SpecialDiscountOnPayment, Me.VAT, Me.ReturnAmount})
        Me.DataGridView1.Name = "DataGridView1"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label11.Name = "Label11"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceNo, Me.SalesDate, Me.ReceiptNumber, Me.AdjustmentDate, Me.PaymentAmount, Me.AdjustmentType, Me.EntryBy, Me.PaymentEntryOn})
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        '
        'InvoiceNo
        '
        resources.ApplyResources(Me.InvoiceNo, "InvoiceNo")
        Me.InvoiceNo.Name = "InvoiceNo"
        Me.InvoiceNo.ReadOnly = True
        '
        'SalesDate
        '
        resources.ApplyResources(Me.SalesDate, "SalesDate")
        Me.SalesDate.Name = "SalesDate"
        Me.SalesDate.ReadOnly = True
        '
        'ReceiptNumber
        '
        resources.ApplyResources(Me.ReceiptNumber, "ReceiptNumber")
        Me.ReceiptNumber.Name = "ReceiptNumber"
        Me.ReceiptNumber.ReadOnly = True
        '
        'AdjustmentDate
        '
        DataGridViewCellStyle1.Format = "dd/MM/yyyy"
        Me.AdjustmentDate.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.AdjustmentDate, "AdjustmentDate")
        Me.AdjustmentDate.Name = "AdjustmentDate"
        Me.AdjustmentDate.ReadOnly = True
        '
        'PaymentAmount
        '
        resources.ApplyResources(Me.PaymentAmount, "PaymentAmount")
        Me.PaymentAmount.Name = "PaymentAmount"
        Me.PaymentAmount.ReadOnly = True
        '
        'AdjustmentType
        '
        resources.ApplyResources(Me.AdjustmentType, "AdjustmentType")
        Me.AdjustmentType.Name = "AdjustmentType"
        Me.AdjustmentType.ReadOnly = True
        '
        'EntryBy
        '
        resources.ApplyResources(Me.EntryBy, "EntryBy")
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'PaymentEntryOn
        '
        DataGridViewCellStyle2.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.PaymentEntryOn.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.PaymentEntryOn, "PaymentEntryOn")
        Me.PaymentEntryOn.Name = "PaymentEntryOn"
        Me.PaymentEntryOn.ReadOnly = True
        '
        'DateTimePickerSaleTimeFrom
        '
        resources.ApplyResources(Me.DateTimePickerSaleTimeFrom, "DateTimePickerSaleTimeFrom")
        Me.DateTimePickerSaleTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleTimeFrom.Name = "DateTimePickerSaleTimeFrom"
        Me.DateTimePickerSaleTimeFrom.ShowUpDown = True
        '
        'DateTimePickerSaleDateFrom
        '
        resources.ApplyResources(Me.DateTimePickerSaleDateFrom, "DateTimePickerSaleDateFrom")
        Me.DateTimePickerSaleDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleDateFrom.Name = "DateTimePickerSaleDateFrom"
        '
        'LabelDateFrom
        '
        resources.ApplyResources(Me.LabelDateFrom, "LabelDateFrom")
        Me.LabelDateFrom.Name = "LabelDateFrom"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'TextBoxItemCode
        '
        Me.TextBoxItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxItemCode, "TextBoxItemCode")
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TextBoxSearchTrack)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TextBoxSearchInvoice)
        Me.GroupBox2.Controls.Add(Me.ButtonShow)
        Me.GroupBox2.Controls.Add(Me.GroupBoxSearch)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerSaleDateTo)
        Me.GroupBox2.Controls.Add(Me.LabelDateTo)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerSaleTimeTo)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerSaleTimeFrom)
        Me.GroupBox2.Controls.Add(Me.DateTimePickerSaleDateFrom)
        Me.GroupBox2.Controls.Add(Me.LabelDateFrom)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'TextBoxSearchTrack
        '
        Me.TextBoxSearchTrack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxSearchTrack, "TextBoxSearchTrack")
        Me.TextBoxSearchTrack.Name = "TextBoxSearchTrack"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'TextBoxSearchInvoice
        '
        Me.TextBoxSearchInvoice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxSearchInvoice, "TextBoxSearchInvoice")
        Me.TextBoxSearchInvoice.Name = "TextBoxSearchInvoice"
        '
        'ButtonShow
        '
        resources.ApplyResources(Me.ButtonShow, "ButtonShow")
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'GroupBoxSearch
        '
        resources.ApplyResources(Me.GroupBoxSearch, "GroupBoxSearch")
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.TabStop = False
        '
        'TextBoxSearchValue
        '
        resources.ApplyResources(Me.TextBoxSearchValue, "TextBoxSearchValue")
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        '
        'DateTimePickerSaleDateTo
        '
        resources.ApplyResources(Me.DateTimePickerSaleDateTo, "DateTimePickerSaleDateTo")
        Me.DateTimePickerSaleDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleDateTo.Name = "DateTimePickerSaleDateTo"
        '
        'LabelDateTo
        '
        resources.ApplyResources(Me.LabelDateTo, "LabelDateTo")
        Me.LabelDateTo.Name = "LabelDateTo"
        '
        'DateTimePickerSaleTimeTo
        '
        resources.ApplyResources(Me.DateTimePickerSaleTimeTo, "DateTimePickerSaleTimeTo")
        Me.DateTimePickerSaleTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleTimeTo.Name = "DateTimePickerSaleTimeTo"
        Me.DateTimePickerSaleTimeTo.ShowUpDown = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label3.Name = "Label3"
        '
        'TextBoxInvoiceNo
        '
        resources.ApplyResources(Me.TextBoxInvoiceNo, "TextBoxInvoiceNo")
        Me.TextBoxInvoiceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvoiceNo.Name = "TextBoxInvoiceNo"
        '
        'LabelInvoices
        '
        resources.ApplyResources(Me.LabelInvoices, "LabelInvoices")
        Me.LabelInvoices.Name = "LabelInvoices"
        '
        'LabelTotalAmount
        '
        resources.ApplyResources(Me.LabelTotalAmount, "LabelTotalAmount")
        Me.LabelTotalAmount.Name = "LabelTotalAmount"
        '
        'LabelPaymentDetails
        '
        resources.ApplyResources(Me.LabelPaymentDetails, "LabelPaymentDetails")
        Me.LabelPaymentDetails.Name = "LabelPaymentDetails"
        '
        'LabelPaidAmount
        '
        resources.ApplyResources(Me.LabelPaidAmount, "LabelPaidAmount")
        Me.LabelPaidAmount.Name = "LabelPaidAmount"
        '
        'TextBoxTotalAmount
        '
        resources.ApplyResources(Me.TextBoxTotalAmount, "TextBoxTotalAmount")
        Me.TextBoxTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        '
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        '
        'TextBoxPaidAmount
        '
        resources.ApplyResources(Me.TextBoxPaidAmount, "TextBoxPaidAmount")
        Me.TextBoxPaidAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPaidAmount.Name = "TextBoxPaidAmount"
        '
        'LabelCreditAmount
        '
        resources.ApplyResources(Me.LabelCreditAmount, "LabelCreditAmount")
        Me.LabelCreditAmount.Name = "LabelCreditAmount"
        '
        'TextBoxCreditAmount
        '
        resources.ApplyResources(Me.TextBoxCreditAmount, "TextBoxCreditAmount")
        Me.TextBoxCreditAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxCreditAmount.Name = "TextBoxCreditAmount"
        '
        'LabelPayment
        '
        resources.ApplyResources(Me.LabelPayment, "LabelPayment")
        Me.LabelPayment.Name = "LabelPayment"
        '
        'TextBoxPayment
        '
        resources.ApplyResources(Me.TextBoxPayment, "TextBoxPayment")
        Me.TextBoxPayment.BackColor = System.Drawing.Color.LemonChiffon
        Me.TextBoxPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPayment.Name = "TextBoxPayment"
        '
        'ButtonPrintMoneyReceipt
        '
        resources.ApplyResources(Me.ButtonPrintMoneyReceipt, "ButtonPrintMoneyReceipt")
        Me.ButtonPrintMoneyReceipt.Name = "ButtonPrintMoneyReceipt"
        '
        'TextBoxPaymentDetails
        '
        resources.ApplyResources(Me.TextBoxPaymentDetails, "TextBoxPaymentDetails")
        Me.TextBoxPaymentDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPaymentDetails.Name = "TextBoxPaymentDetails"
        '
        'ComboBoxAdjustmentType
        '
        resources.ApplyResources(Me.ComboBoxAdjustmentType, "ComboBoxAdjustmentType")
        Me.ComboBoxAdjustmentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAdjustmentType.FormattingEnabled = True
        Me.ComboBoxAdjustmentType.Items.AddRange(New Object() {resources.GetString("ComboBoxAdjustmentType.Items"), resources.GetString("ComboBoxAdjustmentType.Items1"), resources.GetString("ComboBoxAdjustmentType.Items2"), resources.GetString("ComboBoxAdjustmentType.Items3")})
        Me.ComboBoxAdjustmentType.Name = "ComboBoxAdjustmentType"
        '
        'TextBoxReceiptNo
        '
        resources.ApplyResources(Me.TextBoxReceiptNo, "TextBoxReceiptNo")
        Me.TextBoxReceiptNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiptNo.Name = "TextBoxReceiptNo"
        '
        'LabelReceiptNo
        '
        resources.ApplyResources(Me.LabelReceiptNo, "LabelReceiptNo")
        Me.LabelReceiptNo.Name = "LabelReceiptNo"
        '
        'LabelAdjustmentDate
        '
        resources.ApplyResources(Me.LabelAdjustmentDate, "LabelAdjustmentDate")
        Me.LabelAdjustmentDate.Name = "LabelAdjustmentDate"
        '
        'DateTimePickerAdjustmentDate
        '
        resources.ApplyResources(Me.DateTimePickerAdjustmentDate, "DateTimePickerAdjustmentDate")
        Me.DateTimePickerAdjustmentDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerAdjustmentDate.Name = "DateTimePickerAdjustmentDate"
        '
        'LabelAdjustmentType
        '
        resources.ApplyResources(Me.LabelAdjustmentType, "LabelAdjustmentType")
        Me.LabelAdjustmentType.Name = "LabelAdjustmentType"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label1.Name = "Label1"
        '
        'CheckBoxPOSPrint
        '
        resources.ApplyResources(Me.CheckBoxPOSPrint, "CheckBoxPOSPrint")
        Me.CheckBoxPOSPrint.Name = "CheckBoxPOSPrint"
        Me.CheckBoxPOSPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerAdjustmentTo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.DateTimePickerAdjustmentFrom)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DateTimePickerAdjustmentTo
        '
        resources.ApplyResources(Me.DateTimePickerAdjustmentTo, "DateTimePickerAdjustmentTo")
        Me.DateTimePickerAdjustmentTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerAdjustmentTo.Name = "DateTimePickerAdjustmentTo"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'DateTimePickerAdjustmentFrom
        '
        resources.ApplyResources(Me.DateTimePickerAdjustmentFrom, "DateTimePickerAdjustmentFrom")
        Me.DateTimePickerAdjustmentFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerAdjustmentFrom.Name = "DateTimePickerAdjustmentFrom"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label5.Name = "Label5"
        '
        'ButtonAddItem
        '
        resources.ApplyResources(Me.ButtonAddItem, "ButtonAddItem")
        Me.ButtonAddItem.Name = "ButtonAddItem"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TextBoxInvoiceForAddItem
        '
        resources.ApplyResources(Me.TextBoxInvoiceForAddItem, "TextBoxInvoiceForAddItem")
        Me.TextBoxInvoiceForAddItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvoiceForAddItem.Name = "TextBoxInvoiceForAddItem"
        '
        'TextBoxSalesDateAddItem
        '
        resources.ApplyResources(Me.TextBoxSalesDateAddItem, "TextBoxSalesDateAddItem")
        Me.TextBoxSalesDateAddItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSalesDateAddItem.Name = "TextBoxSalesDateAddItem"
        '
        'ComboBoxItemName
        '
        resources.ApplyResources(Me.ComboBoxItemName, "ComboBoxItemName")
        Me.ComboBoxItemName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxItemName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxItemName.FormattingEnabled = True
        Me.ComboBoxItemName.Name = "ComboBoxItemName"
        Me.ComboBoxItemName.Sorted = True
        '
        'DataGridViewInvoiceItems
        '
        Me.DataGridViewInvoiceItems.AllowUserToAddRows = False
        Me.DataGridViewInvoiceItems.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.DataGridViewInvoiceItems, "DataGridViewInvoiceItems")
        Me.DataGridViewInvoiceItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewInvoiceItems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PRODUCT_NAME, Me.Item_Qty, Me.Item_Code, Me.Item_Sale_Price, Me.Item_Cost_Price})
        Me.DataGridViewInvoiceItems.Name = "DataGridViewInvoiceItems"
        Me.DataGridViewInvoiceItems.RowHeadersVisible = False
        '
        'PRODUCT_NAME
        '
        resources.ApplyResources(Me.PRODUCT_NAME, "PRODUCT_NAME")
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.ReadOnly = True
        '
        'Item_Qty
        '
        resources.ApplyResources(Me.Item_Qty, "Item_Qty")
        Me.Item_Qty.Name = "Item_Qty"
        '
        'Item_Code
        '
        resources.ApplyResources(Me.Item_Code, "Item_Code")
        Me.Item_Code.Name = "Item_Code"
        Me.Item_Code.ReadOnly = True
        '
        'Item_Sale_Price
        '
        resources.ApplyResources(Me.Item_Sale_Price, "Item_Sale_Price")
        Me.Item_Sale_Price.Name = "Item_Sale_Price"
        '
        'Item_Cost_Price
        '
        resources.ApplyResources(Me.Item_Cost_Price, "Item_Cost_Price")
        Me.Item_Cost_Price.Name = "Item_Cost_Price"
        '
        'TextBoxAddItemSalePrice
        '
        resources.ApplyResources(Me.TextBoxAddItemSalePrice, "TextBoxAddItemSalePrice")
        Me.TextBoxAddItemSalePrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddItemSalePrice.Name = "TextBoxAddItemSalePrice"
        '
        'TextBoxAddQuantity
        '
        resources.ApplyResources(Me.TextBoxAddQuantity, "TextBoxAddQuantity")
        Me.TextBoxAddQuantity.BackColor = System.Drawing.Color.LemonChiffon
        Me.TextBoxAddQuantity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddQuantity.Name = "TextBoxAddQuantity"
        '
        'GroupBoxAddItem
        '
        resources.ApplyResources(Me.GroupBoxAddItem, "GroupBoxAddItem")
        Me.GroupBoxAddItem.Controls.Add(Me.Label8)
        Me.GroupBoxAddItem.Controls.Add(Me.TextBoxInvoiceForAddItem)
        Me.GroupBoxAddItem.Controls.Add(Me.TextBoxAddQuantity)
        Me.GroupBoxAddItem.Controls.Add(Me.ButtonAddItem)
        Me.GroupBoxAddItem.Controls.Add(Me.TextBoxAddItemSalePrice)
        Me.GroupBoxAddItem.Controls.Add(Me.Label7)
        Me.GroupBoxAddItem.Controls.Add(Me.TextBoxSalesDateAddItem)
        Me.GroupBoxAddItem.Controls.Add(Me.ComboBoxItemName)
        Me.GroupBoxAddItem.Name = "GroupBoxAddItem"
        Me.GroupBoxAddItem.TabStop = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TextBoxAddItemCostPrice
        '
        resources.ApplyResources(Me.TextBoxAddItemCostPrice, "TextBoxAddItemCostPrice")
        Me.TextBoxAddItemCostPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddItemCostPrice.Name = "TextBoxAddItemCostPrice"
        '
        'TextBoxAddItemCode
        '
        resources.ApplyResources(Me.TextBoxAddItemCode, "TextBoxAddItemCode")
        Me.TextBoxAddItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxAddItemCode.Name = "TextBoxAddItemCode"
        '
        'CheckBoxPadPrint
        '
        resources.ApplyResources(Me.CheckBoxPadPrint, "CheckBoxPadPrint")
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.UseVisualStyleBackColor = True
        '
        'TextBoxSpecialDiscount
        '
        resources.ApplyResources(Me.TextBoxSpecialDiscount, "TextBoxSpecialDiscount")
        Me.TextBoxSpecialDiscount.BackColor = System.Drawing.Color.LemonChiffon
        Me.TextBoxSpecialDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSpecialDiscount.Name = "TextBoxSpecialDiscount"
        '
        'LabelSpecialDiscount
        '
        resources.ApplyResources(Me.LabelSpecialDiscount, "LabelSpecialDiscount")
        Me.LabelSpecialDiscount.Name = "LabelSpecialDiscount"
        '
        'LabelNewCredit
        '
        resources.ApplyResources(Me.LabelNewCredit, "LabelNewCredit")
        Me.LabelNewCredit.Name = "LabelNewCredit"
        '
        'TextBoxSpecialDiscountFor
        '
        resources.ApplyResources(Me.TextBoxSpecialDiscountFor, "TextBoxSpecialDiscountFor")
        Me.TextBoxSpecialDiscountFor.BackColor = System.Drawing.Color.White
        Me.TextBoxSpecialDiscountFor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSpecialDiscountFor.Name = "TextBoxSpecialDiscountFor"
        '
        'LabelSpecialDiscountFor
        '
        resources.ApplyResources(Me.LabelSpecialDiscountFor, "LabelSpecialDiscountFor")
        Me.LabelSpecialDiscountFor.Name = "LabelSpecialDiscountFor"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'LabelMaxLimit
        '
        resources.ApplyResources(Me.LabelMaxLimit, "LabelMaxLimit")
        Me.LabelMaxLimit.Name = "LabelMaxLimit"
        '
        'LabelMaxLimitPercent
        '
        resources.ApplyResources(Me.LabelMaxLimitPercent, "LabelMaxLimitPercent")
        Me.LabelMaxLimitPercent.Name = "LabelMaxLimitPercent"
        '
        'ComboBoxBankAccount
        '
        resources.ApplyResources(Me.ComboBoxBankAccount, "ComboBoxBankAccount")
        Me.ComboBoxBankAccount.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxBankAccount.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxBankAccount.FormattingEnabled = True
        Me.ComboBoxBankAccount.Name = "ComboBoxBankAccount"
        Me.ComboBoxBankAccount.Sorted = True
        '
        'LabelSelectAll
        '
        resources.ApplyResources(Me.LabelSelectAll, "LabelSelectAll")
        Me.LabelSelectAll.ForeColor = System.Drawing.Color.Navy
        Me.LabelSelectAll.Name = "LabelSelectAll"
        '
        'TextBoxTotalReturn
        '
        resources.ApplyResources(Me.TextBoxTotalReturn, "TextBoxTotalReturn")
        Me.TextBoxTotalReturn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalReturn.Name = "TextBoxTotalReturn"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'TextBoxTrackReturn
        '
        Me.TextBoxTrackReturn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxTrackReturn, "TextBoxTrackReturn")
        Me.TextBoxTrackReturn.Name = "TextBoxTrackReturn"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'TextBoxTrackDue
        '
        Me.TextBoxTrackDue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxTrackDue, "TextBoxTrackDue")
        Me.TextBoxTrackDue.Name = "TextBoxTrackDue"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'TextBoxDiscount
        '
        resources.ApplyResources(Me.TextBoxDiscount, "TextBoxDiscount")
        Me.TextBoxDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDiscount.Name = "TextBoxDiscount"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'TextBoxTrackReturnCash
        '
        Me.TextBoxTrackReturnCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxTrackReturnCash, "TextBoxTrackReturnCash")
        Me.TextBoxTrackReturnCash.Name = "TextBoxTrackReturnCash"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'GroupBoxTrackReturn
        '
        resources.ApplyResources(Me.GroupBoxTrackReturn, "GroupBoxTrackReturn")
        Me.GroupBoxTrackReturn.Controls.Add(Me.TextBoxTrackReturn)
        Me.GroupBoxTrackReturn.Controls.Add(Me.Label20)
        Me.GroupBoxTrackReturn.Controls.Add(Me.Label17)
        Me.GroupBoxTrackReturn.Controls.Add(Me.TextBoxTrackReturnCash)
        Me.GroupBoxTrackReturn.Controls.Add(Me.TextBoxTrackDue)
        Me.GroupBoxTrackReturn.Controls.Add(Me.Label16)
        Me.GroupBoxTrackReturn.Name = "GroupBoxTrackReturn"
        Me.GroupBoxTrackReturn.TabStop = False
        '
        'DataGridViewTrack
        '
        Me.DataGridViewTrack.AllowUserToAddRows = False
        Me.DataGridViewTrack.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.DataGridViewTrack, "DataGridViewTrack")
        Me.DataGridViewTrack.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewTrack.Name = "DataGridViewTrack"
        Me.DataGridViewTrack.ReadOnly = True
        Me.DataGridViewTrack.RowHeadersVisible = False
        '
        'DataGridViewTextBoxColumn1
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle3.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle4.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn5, "DataGridViewTextBoxColumn5")
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn7, "DataGridViewTextBoxColumn7")
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn8, "DataGridViewTextBoxColumn8")
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle5.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.DataGridViewTextBoxColumn9, "DataGridViewTextBoxColumn9")
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle6.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle7.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.DataGridViewTextBoxColumn11, "DataGridViewTextBoxColumn11")
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle8.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.DataGridViewTextBoxColumn12, "DataGridViewTextBoxColumn12")
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle9.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13")
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle10.Format = "dd/MM/yyyy"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.DataGridViewTextBoxColumn14, "DataGridViewTextBoxColumn14")
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle11.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.DataGridViewTextBoxColumn15, "DataGridViewTextBoxColumn15")
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle12.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle13.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17")
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle14.Format = "dd/MM/yyyy hh:mm tt"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.DataGridViewTextBoxColumn18, "DataGridViewTextBoxColumn18")
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn19, "DataGridViewTextBoxColumn19")
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn20, "DataGridViewTextBoxColumn20")
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn21, "DataGridViewTextBoxColumn21")
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn22, "DataGridViewTextBoxColumn22")
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn23, "DataGridViewTextBoxColumn23")
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewNoDue
        '
        Me.DataGridViewNoDue.AllowUserToAddRows = False
        Me.DataGridViewNoDue.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.DataGridViewNoDue, "DataGridViewNoDue")
        Me.DataGridViewNoDue.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewNoDue.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SelectInvoice1, Me.TrackNumber1, Me.Customer1, Me.Invoice1, Me.SaleDates1, Me.Credit1, Me.Total1, Me.Discounts1, Me.SpecialDiscountOnPayment1, Me.VAT1, Me.ReturnAmount1})
        Me.DataGridViewNoDue.Name = "DataGridViewNoDue"
        '
        'SelectInvoice
        '
        resources.ApplyResources(Me.SelectInvoice, "SelectInvoice")
        Me.SelectInvoice.Name = "SelectInvoice"
        '
        'TrackNumber
        '
        resources.ApplyResources(Me.TrackNumber, "TrackNumber")
        Me.TrackNumber.Name = "TrackNumber"
        '
        'Customer
        '
        resources.ApplyResources(Me.Customer, "Customer")
        Me.Customer.Name = "Customer"
        Me.Customer.ReadOnly = True
        '
        'Invoice
        '
        resources.ApplyResources(Me.Invoice, "Invoice")
        Me.Invoice.Name = "Invoice"
        Me.Invoice.ReadOnly = True
        '
        'SaleDates
        '
        DataGridViewCellStyle15.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.SaleDates.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.SaleDates, "SaleDates")
        Me.SaleDates.Name = "SaleDates"
        Me.SaleDates.ReadOnly = True
        '
        'Credit
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Credit.DefaultCellStyle = DataGridViewCellStyle16
        resources.ApplyResources(Me.Credit, "Credit")
        Me.Credit.Name = "Credit"
        Me.Credit.ReadOnly = True
        '
        'Total
        '
        resources.ApplyResources(Me.Total, "Total")
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        '
        'Discounts
        '
        resources.ApplyResources(Me.Discounts, "Discounts")
        Me.Discounts.Name = "Discounts"
        Me.Discounts.ReadOnly = True
        '
        'SpecialDiscountOnPayment
        '
        resources.ApplyResources(Me.SpecialDiscountOnPayment, "SpecialDiscountOnPayment")
        Me.SpecialDiscountOnPayment.Name = "SpecialDiscountOnPayment"
        '
        'VAT
        '
        resources.ApplyResources(Me.VAT, "VAT")
        Me.VAT.Name = "VAT"
        Me.VAT.ReadOnly = True
        '
        'ReturnAmount
        '
        resources.ApplyResources(Me.ReturnAmount, "ReturnAmount")
        Me.ReturnAmount.Name = "ReturnAmount"
        '
        'SelectInvoice1
        '
        resources.ApplyResources(Me.SelectInvoice1, "SelectInvoice1")
        Me.SelectInvoice1.Name = "SelectInvoice1"
        Me.SelectInvoice1.ReadOnly = True
        '
        'TrackNumber1
        '
        resources.ApplyResources(Me.TrackNumber1, "TrackNumber1")
        Me.TrackNumber1.Name = "TrackNumber1"
        '
        'Customer1
        '
        resources.ApplyResources(Me.Customer1, "Customer1")
        Me.Customer1.Name = "Customer1"
        Me.Customer1.ReadOnly = True
        '
        'Invoice1
        '
        resources.ApplyResources(Me.Invoice1, "Invoice1")
        Me.Invoice1.Name = "Invoice1"
        Me.Invoice1.ReadOnly = True
        '
        'SaleDates1
        '
        DataGridViewCellStyle17.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.SaleDates1.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.SaleDates1, "SaleDates1")
        Me.SaleDates1.Name = "SaleDates1"
        Me.SaleDates1.ReadOnly = True
        '
        'Credit1
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Credit1.DefaultCellStyle = DataGridViewCellStyle18
        resources.ApplyResources(Me.Credit1, "Credit1")
        Me.Credit1.Name = "Credit1"
        Me.Credit1.ReadOnly = True
        '
        'Total1
        '
        resources.ApplyResources(Me.Total1, "Total1")
        Me.Total1.Name = "Total1"
        Me.Total1.ReadOnly = True
        '
        'Discounts1
        '
        resources.ApplyResources(Me.Discounts1, "Discounts1")
        Me.Discounts1.Name = "Discounts1"
        Me.Discounts1.ReadOnly = True
        '
        'SpecialDiscountOnPayment1
        '
        resources.ApplyResources(Me.SpecialDiscountOnPayment1, "SpecialDiscountOnPayment1")
        Me.SpecialDiscountOnPayment1.Name = "SpecialDiscountOnPayment1"
        '
        'VAT1
        '
        resources.ApplyResources(Me.VAT1, "VAT1")
        Me.VAT1.Name = "VAT1"
        Me.VAT1.ReadOnly = True
        '
        'ReturnAmount1
        '
        resources.ApplyResources(Me.ReturnAmount1, "ReturnAmount1")
        Me.ReturnAmount1.Name = "ReturnAmount1"
        '
        'Inventory_PaymentAdjustmentMultiInvoice
        '
        Me.AcceptButton = Me.btnSave
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.Controls.Add(Me.DataGridViewNoDue)
        Me.Controls.Add(Me.DataGridViewTrack)
        Me.Controls.Add(Me.GroupBoxTrackReturn)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBoxDiscount)
        Me.Controls.Add(Me.TextBoxTotalReturn)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LabelSelectAll)
        Me.Controls.Add(Me.ComboBoxBankAccount)
        Me.Controls.Add(Me.LabelMaxLimitPercent)
        Me.Controls.Add(Me.LabelMaxLimit)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LabelSpecialDiscountFor)
        Me.Controls.Add(Me.TextBoxSpecialDiscountFor)
        Me.Controls.Add(Me.LabelNewCredit)
        Me.Controls.Add(Me.TextBoxSpecialDiscount)
        Me.Controls.Add(Me.LabelSpecialDiscount)
        Me.Controls.Add(Me.CheckBoxPadPrint)
        Me.Controls.Add(Me.TextBoxAddItemCode)
        Me.Controls.Add(Me.TextBoxAddItemCostPrice)
        Me.Controls.Add(Me.GroupBoxAddItem)
        Me.Controls.Add(Me.DataGridViewInvoiceItems)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CheckBoxPOSPrint)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelAdjustmentType)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DateTimePickerAdjustmentDate)
        Me.Controls.Add(Me.LabelAdjustmentDate)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.LabelReceiptNo)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Controls.Add(Me.TextBoxReceiptNo)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.ComboBoxAdjustmentType)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBoxPaymentDetails)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ButtonPrintMoneyReceipt)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxPayment)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LabelPayment)
        Me.Controls.Add(Me.LabelInvoices)
        Me.Controls.Add(Me.TextBoxCreditAmount)
        Me.Controls.Add(Me.LabelCreditAmount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxPaidAmount)
        Me.Controls.Add(Me.TextBoxInvoiceNo)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.LabelTotalAmount)
        Me.Controls.Add(Me.TextBoxTotalAmount)
        Me.Controls.Add(Me.LabelPaidAmount)
        Me.Controls.Add(Me.LabelPaymentDetails)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Inventory_PaymentAdjustmentMultiInvoice"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridViewInvoiceItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAddItem.ResumeLayout(False)
        Me.GroupBoxAddItem.PerformLayout()
        Me.GroupBoxTrackReturn.ResumeLayout(False)
        Me.GroupBoxTrackReturn.PerformLayout()
        CType(Me.DataGridViewTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewNoDue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
