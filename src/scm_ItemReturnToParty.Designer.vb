Partial Class scm_ItemReturnToParty
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimePickerChallanDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxReturnBy = New System.Windows.Forms.TextBox()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalAmountCash = New System.Windows.Forms.TextBox()
        Me.TextBoxReceiveAmountCash = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.LabelAdjustAmount = New System.Windows.Forms.Label()
        Me.TextBoxReceiveAmount = New System.Windows.Forms.TextBox()
        Me.LabelReturnQty = New System.Windows.Forms.Label()
        Me.TextBoxQuantityReturn = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxSupplier = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn2 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxBatch = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxReceivedDate = New System.Windows.Forms.TextBox()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewMaterialReceive = New System.Windows.Forms.DataGridView()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.RECEIVED_SUPPLIER_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_CHALLAN_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_PRODUCT_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_SUPPLIER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_UnitSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_QUANTITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Received_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Received_Size = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxInvNo = New System.Windows.Forms.TextBox()
        Me.ButtonPrintBill = New System.Windows.Forms.Button()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.LabelOrderRef = New System.Windows.Forms.Label()
        Me.TextBoxOrderRefNo = New System.Windows.Forms.TextBox()
        Me.LabelQuantity = New System.Windows.Forms.Label()
        Me.TextBoxQuantity = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.RETURN_SUPPLIER_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_INVOICE_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_SUPPLIER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Return_CostAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_UNIT_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_RECEIVED_QUANTITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_QUANTITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_RECEIVED_WEIGHT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_WEIGHT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_RECEIVED_SIZE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_SIZE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveAmountCash = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_ORDER_REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_ITEM_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Return_ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_RETURN_DATE = New AlnoLia.CalendarColumn()
        Me.RETURN_RETURN_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_RECEIVED_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerReturnDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxCostAmount = New System.Windows.Forms.TextBox()
        Me.DateTimePickerExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.LabelInvoice = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.TextBoxProductName = New System.Windows.Forms.TextBox()
        Me.LabelDiscount = New System.Windows.Forms.Label()
        Me.TextBoxVAT = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxSalePrice = New System.Windows.Forms.TextBox()
        Me.LabelInvoiceNo = New System.Windows.Forms.Label()
        Me.TextBoxSearchInvoiceNo = New System.Windows.Forms.TextBox()
        Me.ButtonShowReceive = New System.Windows.Forms.Button()
        Me.DateTimePickerSaleDateTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelSaleDateTo = New System.Windows.Forms.Label()
        Me.DateTimePickerSaleDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelSaleDateFrom = New System.Windows.Forms.Label()
        Me.ComboBoxSupplierName = New System.Windows.Forms.ComboBox()
        Me.CheckBoxShowCompany = New System.Windows.Forms.CheckBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.txtProductCode = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxReturnFrom = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxWeightReturn = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxSizeReturn = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxWeight = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxSize = New System.Windows.Forms.TextBox()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.ITEM_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHALLAN_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SUPPLIER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBatch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QUANTITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITEM_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ORDER_REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn17
        '
        dataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = dataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn17.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Challan Number"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Supplier"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        dataGridViewCellStyle2.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = dataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn4.HeaderText = "Return Date"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Price"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Order Ref Number"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Return By"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        dataGridViewCellStyle3.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = dataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn11.HeaderText = "Entry On"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Product Code"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Product Name"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        dataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = dataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn14.HeaderText = "Barcode Qty"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Group"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "SubGroup"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Product"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(626, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 17)
        Me.Label3.TabIndex = 879
        Me.Label3.Text = "By"
        '
        'DateTimePickerChallanDate
        '
        Me.DateTimePickerChallanDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerChallanDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.DateTimePickerChallanDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerChallanDate.Location = New System.Drawing.Point(845, 67)
        Me.DateTimePickerChallanDate.Name = "DateTimePickerChallanDate"
        Me.DateTimePickerChallanDate.Size = New System.Drawing.Size(100, 23)
        Me.DateTimePickerChallanDate.TabIndex = 881
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(788, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 17)
        Me.Label4.TabIndex = 880
        Me.Label4.Text = "Date"
        '
        'TextBoxReturnBy
        '
        Me.TextBoxReturnBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReturnBy.Enabled = False
        Me.TextBoxReturnBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxReturnBy.Location = New System.Drawing.Point(682, 98)
        Me.TextBoxReturnBy.MaxLength = 100
        Me.TextBoxReturnBy.Name = "TextBoxReturnBy"
        Me.TextBoxReturnBy.Size = New System.Drawing.Size(102, 23)
        Me.TextBoxReturnBy.TabIndex = 878
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRemarks.Location = New System.Drawing.Point(238, 621)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(49, 13)
        Me.LabelRemarks.TabIndex = 877
        Me.LabelRemarks.Text = "Remarks"
        Me.LabelRemarks.Visible = False
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Location = New System.Drawing.Point(302, 617)
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(574, 20)
        Me.TextBoxRemarks.TabIndex = 876
        Me.TextBoxRemarks.Visible = False
        '
        'TextBoxTotalAmountCash
        '
        Me.TextBoxTotalAmountCash.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalAmountCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalAmountCash.Enabled = False
        Me.TextBoxTotalAmountCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxTotalAmountCash.Location = New System.Drawing.Point(806, 592)
        Me.TextBoxTotalAmountCash.MaxLength = 100
        Me.TextBoxTotalAmountCash.Name = "TextBoxTotalAmountCash"
        Me.TextBoxTotalAmountCash.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTotalAmountCash.TabIndex = 875
        Me.TextBoxTotalAmountCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxReceiveAmountCash
        '
        Me.TextBoxReceiveAmountCash.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceiveAmountCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiveAmountCash.Location = New System.Drawing.Point(636, 592)
        Me.TextBoxReceiveAmountCash.Name = "TextBoxReceiveAmountCash"
        Me.TextBoxReceiveAmountCash.Size = New System.Drawing.Size(49, 20)
        Me.TextBoxReceiveAmountCash.TabIndex = 874
        Me.TextBoxReceiveAmountCash.Text = "0"
        Me.TextBoxReceiveAmountCash.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(687, 596)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 873
        Me.Label2.Text = "Total"
        '
        'TextBoxTotalAmount
        '
        Me.TextBoxTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalAmount.Enabled = False
        Me.TextBoxTotalAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBoxTotalAmount.Location = New System.Drawing.Point(722, 592)
        Me.TextBoxTotalAmount.MaxLength = 100
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        Me.TextBoxTotalAmount.Size = New System.Drawing.Size(80, 20)
        Me.TextBoxTotalAmount.TabIndex = 872
        Me.TextBoxTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelAdjustAmount
        '
        Me.LabelAdjustAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAdjustAmount.AutoSize = True
        Me.LabelAdjustAmount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelAdjustAmount.Location = New System.Drawing.Point(485, 596)
        Me.LabelAdjustAmount.Name = "LabelAdjustAmount"
        Me.LabelAdjustAmount.Size = New System.Drawing.Size(86, 13)
        Me.LabelAdjustAmount.TabIndex = 871
        Me.LabelAdjustAmount.Text = "Receive Amount"
        Me.LabelAdjustAmount.Visible = False
        '
        'TextBoxReceiveAmount
        '
        Me.TextBoxReceiveAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceiveAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiveAmount.Location = New System.Drawing.Point(581, 592)
        Me.TextBoxReceiveAmount.Name = "TextBoxReceiveAmount"
        Me.TextBoxReceiveAmount.Size = New System.Drawing.Size(49, 20)
        Me.TextBoxReceiveAmount.TabIndex = 870
        Me.TextBoxReceiveAmount.Text = "0"
        Me.TextBoxReceiveAmount.Visible = False
        '
        'LabelReturnQty
        '
        Me.LabelReturnQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelReturnQty.AutoSize = True
        Me.LabelReturnQty.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelReturnQty.Location = New System.Drawing.Point(238, 596)
        Me.LabelReturnQty.Name = "LabelReturnQty"
        Me.LabelReturnQty.Size = New System.Drawing.Size(58, 13)
        Me.LabelReturnQty.TabIndex = 869
        Me.LabelReturnQty.Text = "Return Qty"
        Me.LabelReturnQty.Visible = False
        '
        'TextBoxQuantityReturn
        '
        Me.TextBoxQuantityReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxQuantityReturn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxQuantityReturn.Location = New System.Drawing.Point(302, 592)
        Me.TextBoxQuantityReturn.Name = "TextBoxQuantityReturn"
        Me.TextBoxQuantityReturn.Size = New System.Drawing.Size(35, 20)
        Me.TextBoxQuantityReturn.TabIndex = 868
        Me.TextBoxQuantityReturn.Text = "1"
        Me.TextBoxQuantityReturn.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(271, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.TabIndex = 867
        Me.Label1.Text = "Supplier"
        '
        'TextBoxSupplier
        '
        Me.TextBoxSupplier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSupplier.Enabled = False
        Me.TextBoxSupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxSupplier.Location = New System.Drawing.Point(334, 70)
        Me.TextBoxSupplier.MaxLength = 100
        Me.TextBoxSupplier.Name = "TextBoxSupplier"
        Me.TextBoxSupplier.Size = New System.Drawing.Size(120, 23)
        Me.TextBoxSupplier.TabIndex = 866
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 120
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Batch No"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "VAT"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'CalendarColumn2
        '
        Me.CalendarColumn2.HeaderText = "Received Date"
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Profit"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Savings"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "Product Barcode"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "Product Image"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "ProductDiscount"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "Product Discount Percent"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "Product Image"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "ProductDiscount"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Product Discount Percent"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'TextBoxBatch
        '
        Me.TextBoxBatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxBatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxBatch.Location = New System.Drawing.Point(682, 125)
        Me.TextBoxBatch.MaxLength = 100
        Me.TextBoxBatch.Name = "TextBoxBatch"
        Me.TextBoxBatch.Size = New System.Drawing.Size(102, 22)
        Me.TextBoxBatch.TabIndex = 885
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(626, 127)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 16)
        Me.Label7.TabIndex = 884
        Me.Label7.Text = "Batch"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(946, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 17)
        Me.Label6.TabIndex = 883
        Me.Label6.Text = "Invoice No."
        '
        'TextBoxReceivedDate
        '
        Me.TextBoxReceivedDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceivedDate.Enabled = False
        Me.TextBoxReceivedDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxReceivedDate.Location = New System.Drawing.Point(669, 19)
        Me.TextBoxReceivedDate.MaxLength = 100
        Me.TextBoxReceivedDate.Name = "TextBoxReceivedDate"
        Me.TextBoxReceivedDate.Size = New System.Drawing.Size(117, 23)
        Me.TextBoxReceivedDate.TabIndex = 882
        Me.TextBoxReceivedDate.Visible = False
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Return Date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Style"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Brand"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 60
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Supplier"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "SerialNo"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        dataGridViewCellStyle5.Format = "dd/MM/yyyy"
        dataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = dataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn24.HeaderText = "Manufacturer"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Origin"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        dataGridViewCellStyle6.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = dataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn26.HeaderText = "Model"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 120
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Warranty"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 80
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Validity"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Length"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 120
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Width"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Hight"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 60
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 80
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Reorder Level"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 60
        '
        'DataGridViewTextBoxColumn34
        '
        dataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = dataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn34.HeaderText = "Red Level"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Width = 60
        '
        'DataGridViewTextBoxColumn35
        '
        dataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = dataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn35.HeaderText = "Sales Price"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        dataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = dataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn36.HeaderText = "Expiry Date"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 80
        '
        'DataGridViewTextBoxColumn37
        '
        dataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = dataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn37.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 125
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Sales Unit"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Visible = False
        Me.DataGridViewTextBoxColumn39.Width = 125
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewMaterialReceive
        '
        Me.DataGridViewMaterialReceive.AllowUserToAddRows = False
        Me.DataGridViewMaterialReceive.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMaterialReceive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMaterialReceive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ITEM_CODE, Me.CHALLAN_NUMBER, Me.SUPPLIER, Me.RETURN_DATE, Me.dgvBatch, Me.QUANTITY, Me.Weight, Me.dgvSize, Me.ITEM_PRICE, Me.ORDER_REF_NUMBER, Me.RETURN_BY, Me.REMARKS, Me.ENTRY_BY, Me.ENTRY_ON, Me.CostPrice, Me.ReceiveDate, Me.ExpireDate})
        Me.DataGridViewMaterialReceive.Location = New System.Drawing.Point(959, 126)
        Me.DataGridViewMaterialReceive.Name = "DataGridViewMaterialReceive"
        Me.DataGridViewMaterialReceive.ReadOnly = True
        Me.DataGridViewMaterialReceive.Size = New System.Drawing.Size(244, 461)
        Me.DataGridViewMaterialReceive.TabIndex = 842
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RECEIVED_SUPPLIER_NAME, Me.RECEIVED_CHALLAN_NUMBER, Me.BatchNo, Me.RECEIVED_PRODUCT_CODE, Me.RECEIVED_PRODUCT_NAME, Me.RECEIVED_SUPPLIER, Me.RECEIVED_PRICE, Me.RECEIVED_VAT, Me.RECEIVED_UnitSalePrice, Me.RECEIVED_QUANTITY, Me.Received_Weight, Me.Received_Size, Me.RECEIVED_DATE, Me.RECEIVED_ExpireDate})
        Me.DataGridView1.Location = New System.Drawing.Point(4, 156)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(943, 227)
        Me.DataGridView1.TabIndex = 840
        '
        'RECEIVED_SUPPLIER_NAME
        '
        Me.RECEIVED_SUPPLIER_NAME.HeaderText = "Supplier Name"
        Me.RECEIVED_SUPPLIER_NAME.Name = "RECEIVED_SUPPLIER_NAME"
        Me.RECEIVED_SUPPLIER_NAME.Width = 120
        '
        'RECEIVED_CHALLAN_NUMBER
        '
        Me.RECEIVED_CHALLAN_NUMBER.HeaderText = "Invoice"
        Me.RECEIVED_CHALLAN_NUMBER.Name = "RECEIVED_CHALLAN_NUMBER"
        Me.RECEIVED_CHALLAN_NUMBER.Width = 80
        '
        'BatchNo
        '
        Me.BatchNo.HeaderText = "Batch"
        Me.BatchNo.Name = "BatchNo"
        Me.BatchNo.Width = 60
        '
        'RECEIVED_PRODUCT_CODE
        '
        Me.RECEIVED_PRODUCT_CODE.HeaderText = "Item Code"
        Me.RECEIVED_PRODUCT_CODE.Name = "RECEIVED_PRODUCT_CODE"
        Me.RECEIVED_PRODUCT_CODE.ReadOnly = True
        Me.RECEIVED_PRODUCT_CODE.Visible = False
        '
        'RECEIVED_PRODUCT_NAME
        '
        Me.RECEIVED_PRODUCT_NAME.HeaderText = "Item Name"
        Me.RECEIVED_PRODUCT_NAME.Name = "RECEIVED_PRODUCT_NAME"
        Me.RECEIVED_PRODUCT_NAME.ReadOnly = True
        Me.RECEIVED_PRODUCT_NAME.Width = 120
        '
        'RECEIVED_SUPPLIER
        '
        Me.RECEIVED_SUPPLIER.HeaderText = "Supplier"
        Me.RECEIVED_SUPPLIER.Name = "RECEIVED_SUPPLIER"
        Me.RECEIVED_SUPPLIER.ReadOnly = True
        Me.RECEIVED_SUPPLIER.Visible = False
        '
        'RECEIVED_PRICE
        '
        Me.RECEIVED_PRICE.HeaderText = "Cost Price"
        Me.RECEIVED_PRICE.Name = "RECEIVED_PRICE"
        '
        'RECEIVED_VAT
        '
        Me.RECEIVED_VAT.HeaderText = "VAT"
        Me.RECEIVED_VAT.Name = "RECEIVED_VAT"
        Me.RECEIVED_VAT.Visible = False
        Me.RECEIVED_VAT.Width = 60
        '
        'RECEIVED_UnitSalePrice
        '
        Me.RECEIVED_UnitSalePrice.HeaderText = "Sale Price"
        Me.RECEIVED_UnitSalePrice.Name = "RECEIVED_UnitSalePrice"
        Me.RECEIVED_UnitSalePrice.Width = 80
        '
        'RECEIVED_QUANTITY
        '
        Me.RECEIVED_QUANTITY.HeaderText = "Quantity"
        Me.RECEIVED_QUANTITY.Name = "RECEIVED_QUANTITY"
        Me.RECEIVED_QUANTITY.Width = 80
        '
        'Received_Weight
        '
        Me.Received_Weight.HeaderText = "Weight"
        Me.Received_Weight.Name = "Received_Weight"
        '
        'Received_Size
        '
        Me.Received_Size.HeaderText = "Size"
        Me.Received_Size.Name = "Received_Size"
        '
        'RECEIVED_DATE
        '
        dataGridViewCellStyle11.NullValue = Nothing
        Me.RECEIVED_DATE.DefaultCellStyle = dataGridViewCellStyle11
        Me.RECEIVED_DATE.HeaderText = "Received On"
        Me.RECEIVED_DATE.Name = "RECEIVED_DATE"
        '
        'RECEIVED_ExpireDate
        '
        Me.RECEIVED_ExpireDate.HeaderText = "ExpireDate"
        Me.RECEIVED_ExpireDate.Name = "RECEIVED_ExpireDate"
        '
        'TextBoxInvNo
        '
        Me.TextBoxInvNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxInvNo.Location = New System.Drawing.Point(1028, 98)
        Me.TextBoxInvNo.MaxLength = 100
        Me.TextBoxInvNo.Name = "TextBoxInvNo"
        Me.TextBoxInvNo.Size = New System.Drawing.Size(96, 23)
        Me.TextBoxInvNo.TabIndex = 835
        '
        'ButtonPrintBill
        '
        Me.ButtonPrintBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ButtonPrintBill.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPrintBill.Location = New System.Drawing.Point(1063, 590)
        Me.ButtonPrintBill.Name = "ButtonPrintBill"
        Me.ButtonPrintBill.Size = New System.Drawing.Size(134, 25)
        Me.ButtonPrintBill.TabIndex = 834
        Me.ButtonPrintBill.Text = "&Print Bill/Challan"
        '
        'ButtonShow
        '
        Me.ButtonShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(1126, 98)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(77, 24)
        Me.ButtonShow.TabIndex = 833
        Me.ButtonShow.Text = "&Show"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(1033, 33)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(86, 23)
        Me.DTPTo.TabIndex = 830
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelDateTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateTo.Location = New System.Drawing.Point(956, 36)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(59, 17)
        Me.LabelDateTo.TabIndex = 829
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(1033, 6)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(86, 23)
        Me.DTPFrom.TabIndex = 828
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelDateFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateFrom.Location = New System.Drawing.Point(956, 9)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(74, 17)
        Me.LabelDateFrom.TabIndex = 827
        Me.LabelDateFrom.Text = "Date From"
        '
        'LabelOrderRef
        '
        Me.LabelOrderRef.AutoSize = True
        Me.LabelOrderRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelOrderRef.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelOrderRef.Location = New System.Drawing.Point(626, 74)
        Me.LabelOrderRef.Name = "LabelOrderRef"
        Me.LabelOrderRef.Size = New System.Drawing.Size(34, 17)
        Me.LabelOrderRef.TabIndex = 826
        Me.LabelOrderRef.Text = "Ref."
        '
        'TextBoxOrderRefNo
        '
        Me.TextBoxOrderRefNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxOrderRefNo.Enabled = False
        Me.TextBoxOrderRefNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxOrderRefNo.Location = New System.Drawing.Point(682, 71)
        Me.TextBoxOrderRefNo.MaxLength = 100
        Me.TextBoxOrderRefNo.Name = "TextBoxOrderRefNo"
        Me.TextBoxOrderRefNo.Size = New System.Drawing.Size(102, 23)
        Me.TextBoxOrderRefNo.TabIndex = 823
        '
        'LabelQuantity
        '
        Me.LabelQuantity.AutoSize = True
        Me.LabelQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelQuantity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelQuantity.Location = New System.Drawing.Point(460, 74)
        Me.LabelQuantity.Name = "LabelQuantity"
        Me.LabelQuantity.Size = New System.Drawing.Size(61, 17)
        Me.LabelQuantity.TabIndex = 825
        Me.LabelQuantity.Text = "Quantity"
        '
        'TextBoxQuantity
        '
        Me.TextBoxQuantity.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxQuantity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxQuantity.Enabled = False
        Me.TextBoxQuantity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxQuantity.Location = New System.Drawing.Point(525, 71)
        Me.TextBoxQuantity.MaxLength = 100
        Me.TextBoxQuantity.Name = "TextBoxQuantity"
        Me.TextBoxQuantity.Size = New System.Drawing.Size(95, 23)
        Me.TextBoxQuantity.TabIndex = 822
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(880, 591)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(71, 47)
        Me.btnSave.TabIndex = 824
        Me.btnSave.Text = "&Return"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        dataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle12
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RETURN_SUPPLIER_NAME, Me.RETURN_INVOICE_NUMBER, Me.Batch, Me.RETURN_SUPPLIER, Me.RETURN_PRODUCT_NAME, Me.Return_CostAmount, Me.RETURN_VAT, Me.RETURN_UNIT_PRICE, Me.RETURN_RECEIVED_QUANTITY, Me.RETURN_QUANTITY, Me.RETURN_RECEIVED_WEIGHT, Me.RETURN_WEIGHT, Me.RETURN_RECEIVED_SIZE, Me.RETURN_SIZE, Me.ReceiveAmount, Me.ReceiveAmountCash, Me.RETURN_REMARKS, Me.RETURN_ORDER_REF_NUMBER, Me.RETURN_ITEM_CODE, Me.Return_ExpireDate, Me.RETURN_RETURN_DATE, Me.RETURN_RETURN_BY, Me.RETURN_RECEIVED_DATE})
        dataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = dataGridViewCellStyle13
        Me.DataGridView2.Location = New System.Drawing.Point(-1, 389)
        Me.DataGridView2.Name = "DataGridView2"
        dataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = dataGridViewCellStyle14
        Me.DataGridView2.Size = New System.Drawing.Size(948, 196)
        Me.DataGridView2.TabIndex = 865
        '
        'RETURN_SUPPLIER_NAME
        '
        dataGridViewCellStyle15.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.RETURN_SUPPLIER_NAME.DefaultCellStyle = dataGridViewCellStyle15
        Me.RETURN_SUPPLIER_NAME.HeaderText = "Supplier Name"
        Me.RETURN_SUPPLIER_NAME.MinimumWidth = 6
        Me.RETURN_SUPPLIER_NAME.Name = "RETURN_SUPPLIER_NAME"
        Me.RETURN_SUPPLIER_NAME.ReadOnly = True
        Me.RETURN_SUPPLIER_NAME.Width = 120
        '
        'RETURN_INVOICE_NUMBER
        '
        Me.RETURN_INVOICE_NUMBER.HeaderText = "Invoice"
        Me.RETURN_INVOICE_NUMBER.MinimumWidth = 6
        Me.RETURN_INVOICE_NUMBER.Name = "RETURN_INVOICE_NUMBER"
        Me.RETURN_INVOICE_NUMBER.ReadOnly = True
        Me.RETURN_INVOICE_NUMBER.Width = 80
        '
        'Batch
        '
        Me.Batch.HeaderText = "Batch"
        Me.Batch.Name = "Batch"
        Me.Batch.ReadOnly = True
        Me.Batch.Width = 60
        '
        'RETURN_SUPPLIER
        '
        Me.RETURN_SUPPLIER.HeaderText = "Supplier"
        Me.RETURN_SUPPLIER.Name = "RETURN_SUPPLIER"
        Me.RETURN_SUPPLIER.Visible = False
        '
        'RETURN_PRODUCT_NAME
        '
        Me.RETURN_PRODUCT_NAME.HeaderText = "Item Name"
        Me.RETURN_PRODUCT_NAME.MinimumWidth = 6
        Me.RETURN_PRODUCT_NAME.Name = "RETURN_PRODUCT_NAME"
        Me.RETURN_PRODUCT_NAME.ReadOnly = True
        Me.RETURN_PRODUCT_NAME.Width = 120
        '
        'Return_CostAmount
        '
        Me.Return_CostAmount.HeaderText = "Cost Price"
        Me.Return_CostAmount.MinimumWidth = 6
        Me.Return_CostAmount.Name = "Return_CostAmount"
        '
        'RETURN_VAT
        '
        Me.RETURN_VAT.HeaderText = "VAT"
        Me.RETURN_VAT.MinimumWidth = 6
        Me.RETURN_VAT.Name = "RETURN_VAT"
        Me.RETURN_VAT.Visible = False
        Me.RETURN_VAT.Width = 60
        '
        'RETURN_UNIT_PRICE
        '
        Me.RETURN_UNIT_PRICE.HeaderText = "Sale Price"
        Me.RETURN_UNIT_PRICE.MinimumWidth = 6
        Me.RETURN_UNIT_PRICE.Name = "RETURN_UNIT_PRICE"
        Me.RETURN_UNIT_PRICE.ReadOnly = True
        Me.RETURN_UNIT_PRICE.Width = 80
        '
        'RETURN_RECEIVED_QUANTITY
        '
        Me.RETURN_RECEIVED_QUANTITY.HeaderText = "Received Qty"
        Me.RETURN_RECEIVED_QUANTITY.MinimumWidth = 6
        Me.RETURN_RECEIVED_QUANTITY.Name = "RETURN_RECEIVED_QUANTITY"
        Me.RETURN_RECEIVED_QUANTITY.Width = 60
        '
        'RETURN_QUANTITY
        '
        dataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RETURN_QUANTITY.DefaultCellStyle = dataGridViewCellStyle16
        Me.RETURN_QUANTITY.HeaderText = "Return Qty"
        Me.RETURN_QUANTITY.MinimumWidth = 6
        Me.RETURN_QUANTITY.Name = "RETURN_QUANTITY"
        Me.RETURN_QUANTITY.Width = 60
        '
        'RETURN_RECEIVED_WEIGHT
        '
        Me.RETURN_RECEIVED_WEIGHT.HeaderText = "Received Wt."
        Me.RETURN_RECEIVED_WEIGHT.Name = "RETURN_RECEIVED_WEIGHT"
        Me.RETURN_RECEIVED_WEIGHT.Width = 60
        '
        'RETURN_WEIGHT
        '
        dataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RETURN_WEIGHT.DefaultCellStyle = dataGridViewCellStyle17
        Me.RETURN_WEIGHT.HeaderText = "Return Wt."
        Me.RETURN_WEIGHT.Name = "RETURN_WEIGHT"
        Me.RETURN_WEIGHT.Width = 60
        '
        'RETURN_RECEIVED_SIZE
        '
        Me.RETURN_RECEIVED_SIZE.HeaderText = "Received Size"
        Me.RETURN_RECEIVED_SIZE.Name = "RETURN_RECEIVED_SIZE"
        Me.RETURN_RECEIVED_SIZE.Width = 60
        '
        'RETURN_SIZE
        '
        dataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RETURN_SIZE.DefaultCellStyle = dataGridViewCellStyle18
        Me.RETURN_SIZE.HeaderText = "Return Size"
        Me.RETURN_SIZE.Name = "RETURN_SIZE"
        Me.RETURN_SIZE.Width = 60
        '
        'ReceiveAmount
        '
        dataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        dataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReceiveAmount.DefaultCellStyle = dataGridViewCellStyle19
        Me.ReceiveAmount.HeaderText = "Total Receive Amount"
        Me.ReceiveAmount.MinimumWidth = 6
        Me.ReceiveAmount.Name = "ReceiveAmount"
        '
        'ReceiveAmountCash
        '
        dataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ReceiveAmountCash.DefaultCellStyle = dataGridViewCellStyle20
        Me.ReceiveAmountCash.HeaderText = "Cash Receive"
        Me.ReceiveAmountCash.Name = "ReceiveAmountCash"
        Me.ReceiveAmountCash.Width = 80
        '
        'RETURN_REMARKS
        '
        dataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RETURN_REMARKS.DefaultCellStyle = dataGridViewCellStyle21
        Me.RETURN_REMARKS.HeaderText = "Remarks"
        Me.RETURN_REMARKS.MinimumWidth = 6
        Me.RETURN_REMARKS.Name = "RETURN_REMARKS"
        Me.RETURN_REMARKS.Width = 125
        '
        'RETURN_ORDER_REF_NUMBER
        '
        Me.RETURN_ORDER_REF_NUMBER.HeaderText = "REF"
        Me.RETURN_ORDER_REF_NUMBER.Name = "RETURN_ORDER_REF_NUMBER"
        '
        'RETURN_ITEM_CODE
        '
        Me.RETURN_ITEM_CODE.HeaderText = "ITEM_CODE"
        Me.RETURN_ITEM_CODE.MinimumWidth = 6
        Me.RETURN_ITEM_CODE.Name = "RETURN_ITEM_CODE"
        Me.RETURN_ITEM_CODE.ReadOnly = True
        Me.RETURN_ITEM_CODE.Width = 125
        '
        'Return_ExpireDate
        '
        Me.Return_ExpireDate.HeaderText = "Expire Date"
        Me.Return_ExpireDate.MinimumWidth = 6
        Me.Return_ExpireDate.Name = "Return_ExpireDate"
        Me.Return_ExpireDate.Width = 125
        '
        'RETURN_RETURN_DATE
        '
        Me.RETURN_RETURN_DATE.HeaderText = "Return Date"
        Me.RETURN_RETURN_DATE.Name = "RETURN_RETURN_DATE"
        '
        'RETURN_RETURN_BY
        '
        Me.RETURN_RETURN_BY.HeaderText = "Return By"
        Me.RETURN_RETURN_BY.Name = "RETURN_RETURN_BY"
        '
        'RETURN_RECEIVED_DATE
        '
        Me.RETURN_RECEIVED_DATE.HeaderText = "Received Date"
        Me.RETURN_RECEIVED_DATE.Name = "RETURN_RECEIVED_DATE"
        Me.RETURN_RECEIVED_DATE.ReadOnly = True
        Me.RETURN_RECEIVED_DATE.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DateTimePickerReturnDate
        '
        Me.DateTimePickerReturnDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DateTimePickerReturnDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerReturnDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DateTimePickerReturnDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerReturnDate.Location = New System.Drawing.Point(845, 112)
        Me.DateTimePickerReturnDate.Name = "DateTimePickerReturnDate"
        Me.DateTimePickerReturnDate.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePickerReturnDate.TabIndex = 864
        Me.DateTimePickerReturnDate.Visible = False
        '
        'TextBoxCostAmount
        '
        Me.TextBoxCostAmount.Location = New System.Drawing.Point(845, 91)
        Me.TextBoxCostAmount.Name = "TextBoxCostAmount"
        Me.TextBoxCostAmount.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxCostAmount.TabIndex = 863
        Me.TextBoxCostAmount.Visible = False
        '
        'DateTimePickerExpireDate
        '
        Me.DateTimePickerExpireDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DateTimePickerExpireDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerExpireDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DateTimePickerExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerExpireDate.Location = New System.Drawing.Point(845, 133)
        Me.DateTimePickerExpireDate.Name = "DateTimePickerExpireDate"
        Me.DateTimePickerExpireDate.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePickerExpireDate.TabIndex = 862
        Me.DateTimePickerExpireDate.Visible = False
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(5, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(143, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'LabelInvoice
        '
        Me.LabelInvoice.AutoSize = True
        Me.LabelInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelInvoice.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelInvoice.Location = New System.Drawing.Point(271, 101)
        Me.LabelInvoice.Name = "LabelInvoice"
        Me.LabelInvoice.Size = New System.Drawing.Size(52, 17)
        Me.LabelInvoice.TabIndex = 861
        Me.LabelInvoice.Text = "Invoice"
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvoiceNumber.Enabled = False
        Me.TextBoxInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(334, 98)
        Me.TextBoxInvoiceNumber.MaxLength = 100
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(120, 23)
        Me.TextBoxInvoiceNumber.TabIndex = 860
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelName.Location = New System.Drawing.Point(7, 102)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(45, 17)
        Me.LabelName.TabIndex = 859
        Me.LabelName.Text = "Name"
        '
        'TextBoxProductName
        '
        Me.TextBoxProductName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxProductName.Enabled = False
        Me.TextBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxProductName.Location = New System.Drawing.Point(87, 99)
        Me.TextBoxProductName.MaxLength = 100
        Me.TextBoxProductName.Name = "TextBoxProductName"
        Me.TextBoxProductName.Size = New System.Drawing.Size(178, 23)
        Me.TextBoxProductName.TabIndex = 858
        '
        'LabelDiscount
        '
        Me.LabelDiscount.AutoSize = True
        Me.LabelDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelDiscount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDiscount.Location = New System.Drawing.Point(170, 130)
        Me.LabelDiscount.Name = "LabelDiscount"
        Me.LabelDiscount.Size = New System.Drawing.Size(35, 17)
        Me.LabelDiscount.TabIndex = 857
        Me.LabelDiscount.Text = "VAT"
        '
        'TextBoxVAT
        '
        Me.TextBoxVAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxVAT.Enabled = False
        Me.TextBoxVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxVAT.Location = New System.Drawing.Point(216, 127)
        Me.TextBoxVAT.MaxLength = 100
        Me.TextBoxVAT.Name = "TextBoxVAT"
        Me.TextBoxVAT.Size = New System.Drawing.Size(49, 23)
        Me.TextBoxVAT.TabIndex = 856
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(7, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 17)
        Me.Label5.TabIndex = 855
        Me.Label5.Text = "Price"
        '
        'TextBoxSalePrice
        '
        Me.TextBoxSalePrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSalePrice.Enabled = False
        Me.TextBoxSalePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxSalePrice.Location = New System.Drawing.Point(87, 127)
        Me.TextBoxSalePrice.MaxLength = 100
        Me.TextBoxSalePrice.Name = "TextBoxSalePrice"
        Me.TextBoxSalePrice.Size = New System.Drawing.Size(79, 23)
        Me.TextBoxSalePrice.TabIndex = 854
        '
        'LabelInvoiceNo
        '
        Me.LabelInvoiceNo.AutoSize = True
        Me.LabelInvoiceNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelInvoiceNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelInvoiceNo.Location = New System.Drawing.Point(316, 36)
        Me.LabelInvoiceNo.Name = "LabelInvoiceNo"
        Me.LabelInvoiceNo.Size = New System.Drawing.Size(78, 17)
        Me.LabelInvoiceNo.TabIndex = 853
        Me.LabelInvoiceNo.Text = "Invoice No."
        '
        'TextBoxSearchInvoiceNo
        '
        Me.TextBoxSearchInvoiceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchInvoiceNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxSearchInvoiceNo.Location = New System.Drawing.Point(399, 33)
        Me.TextBoxSearchInvoiceNo.MaxLength = 100
        Me.TextBoxSearchInvoiceNo.Name = "TextBoxSearchInvoiceNo"
        Me.TextBoxSearchInvoiceNo.Size = New System.Drawing.Size(105, 23)
        Me.TextBoxSearchInvoiceNo.TabIndex = 852
        '
        'ButtonShowReceive
        '
        Me.ButtonShowReceive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShowReceive.Location = New System.Drawing.Point(537, 32)
        Me.ButtonShowReceive.Name = "ButtonShowReceive"
        Me.ButtonShowReceive.Size = New System.Drawing.Size(62, 25)
        Me.ButtonShowReceive.TabIndex = 851
        Me.ButtonShowReceive.Text = "&Show"
        '
        'DateTimePickerSaleDateTo
        '
        Me.DateTimePickerSaleDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerSaleDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.DateTimePickerSaleDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleDateTo.Location = New System.Drawing.Point(537, 5)
        Me.DateTimePickerSaleDateTo.Name = "DateTimePickerSaleDateTo"
        Me.DateTimePickerSaleDateTo.Size = New System.Drawing.Size(103, 23)
        Me.DateTimePickerSaleDateTo.TabIndex = 848
        '
        'LabelSaleDateTo
        '
        Me.LabelSaleDateTo.AutoSize = True
        Me.LabelSaleDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelSaleDateTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSaleDateTo.Location = New System.Drawing.Point(506, 8)
        Me.LabelSaleDateTo.Name = "LabelSaleDateTo"
        Me.LabelSaleDateTo.Size = New System.Drawing.Size(25, 17)
        Me.LabelSaleDateTo.TabIndex = 847
        Me.LabelSaleDateTo.Text = "To"
        '
        'DateTimePickerSaleDateFrom
        '
        Me.DateTimePickerSaleDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerSaleDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.DateTimePickerSaleDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleDateFrom.Location = New System.Drawing.Point(399, 5)
        Me.DateTimePickerSaleDateFrom.Name = "DateTimePickerSaleDateFrom"
        Me.DateTimePickerSaleDateFrom.Size = New System.Drawing.Size(103, 23)
        Me.DateTimePickerSaleDateFrom.TabIndex = 846
        '
        'LabelSaleDateFrom
        '
        Me.LabelSaleDateFrom.AutoSize = True
        Me.LabelSaleDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelSaleDateFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSaleDateFrom.Location = New System.Drawing.Point(316, 8)
        Me.LabelSaleDateFrom.Name = "LabelSaleDateFrom"
        Me.LabelSaleDateFrom.Size = New System.Drawing.Size(74, 17)
        Me.LabelSaleDateFrom.TabIndex = 845
        Me.LabelSaleDateFrom.Text = "Date From"
        '
        'ComboBoxSupplierName
        '
        Me.ComboBoxSupplierName.AccessibleDescription = ""
        Me.ComboBoxSupplierName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSupplierName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSupplierName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSupplierName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxSupplierName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.ComboBoxSupplierName.FormattingEnabled = True
        Me.ComboBoxSupplierName.Location = New System.Drawing.Point(959, 68)
        Me.ComboBoxSupplierName.Name = "ComboBoxSupplierName"
        Me.ComboBoxSupplierName.Size = New System.Drawing.Size(241, 24)
        Me.ComboBoxSupplierName.Sorted = True
        Me.ComboBoxSupplierName.TabIndex = 844
        '
        'CheckBoxShowCompany
        '
        Me.CheckBoxShowCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxShowCompany.AutoSize = True
        Me.CheckBoxShowCompany.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxShowCompany.Location = New System.Drawing.Point(957, 598)
        Me.CheckBoxShowCompany.Name = "CheckBoxShowCompany"
        Me.CheckBoxShowCompany.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxShowCompany.TabIndex = 843
        Me.CheckBoxShowCompany.Text = "Show Company"
        Me.CheckBoxShowCompany.UseVisualStyleBackColor = True
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(792, 4)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(154, 43)
        Me.GroupBoxSearch.TabIndex = 841
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(3, 63)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1205, 2)
        Me.Label16.TabIndex = 839
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(953, -2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(2, 646)
        Me.Label11.TabIndex = 838
        '
        'LabelCode
        '
        Me.LabelCode.AutoSize = True
        Me.LabelCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LabelCode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCode.Location = New System.Drawing.Point(7, 73)
        Me.LabelCode.Name = "LabelCode"
        Me.LabelCode.Size = New System.Drawing.Size(41, 17)
        Me.LabelCode.TabIndex = 837
        Me.LabelCode.Text = "Code"
        '
        'txtProductCode
        '
        Me.txtProductCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProductCode.Enabled = False
        Me.txtProductCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtProductCode.Location = New System.Drawing.Point(87, 71)
        Me.txtProductCode.MaxLength = 100
        Me.txtProductCode.Name = "txtProductCode"
        Me.txtProductCode.Size = New System.Drawing.Size(133, 23)
        Me.txtProductCode.TabIndex = 836
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(3, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 16)
        Me.Label9.TabIndex = 890
        Me.Label9.Text = "Return From"
        '
        'ComboBoxReturnFrom
        '
        Me.ComboBoxReturnFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReturnFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReturnFrom.Enabled = False
        Me.ComboBoxReturnFrom.FormattingEnabled = True
        Me.ComboBoxReturnFrom.Items.AddRange(New Object() {"Central", "Warehouse 2", "Warehouse 3"})
        Me.ComboBoxReturnFrom.Location = New System.Drawing.Point(89, 18)
        Me.ComboBoxReturnFrom.Name = "ComboBoxReturnFrom"
        Me.ComboBoxReturnFrom.Size = New System.Drawing.Size(216, 21)
        Me.ComboBoxReturnFrom.Sorted = True
        Me.ComboBoxReturnFrom.TabIndex = 889
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(338, 596)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 892
        Me.Label8.Text = "Weight"
        Me.Label8.Visible = False
        '
        'TextBoxWeightReturn
        '
        Me.TextBoxWeightReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxWeightReturn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxWeightReturn.Location = New System.Drawing.Point(382, 592)
        Me.TextBoxWeightReturn.Name = "TextBoxWeightReturn"
        Me.TextBoxWeightReturn.Size = New System.Drawing.Size(35, 20)
        Me.TextBoxWeightReturn.TabIndex = 891
        Me.TextBoxWeightReturn.Text = "1"
        Me.TextBoxWeightReturn.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(418, 596)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 894
        Me.Label10.Text = "Size"
        Me.Label10.Visible = False
        '
        'TextBoxSizeReturn
        '
        Me.TextBoxSizeReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSizeReturn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSizeReturn.Location = New System.Drawing.Point(448, 592)
        Me.TextBoxSizeReturn.Name = "TextBoxSizeReturn"
        Me.TextBoxSizeReturn.Size = New System.Drawing.Size(35, 20)
        Me.TextBoxSizeReturn.TabIndex = 893
        Me.TextBoxSizeReturn.Text = "1"
        Me.TextBoxSizeReturn.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(460, 101)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 17)
        Me.Label12.TabIndex = 896
        Me.Label12.Text = "Weight"
        '
        'TextBoxWeight
        '
        Me.TextBoxWeight.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxWeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxWeight.Enabled = False
        Me.TextBoxWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxWeight.Location = New System.Drawing.Point(525, 98)
        Me.TextBoxWeight.MaxLength = 100
        Me.TextBoxWeight.Name = "TextBoxWeight"
        Me.TextBoxWeight.Size = New System.Drawing.Size(95, 23)
        Me.TextBoxWeight.TabIndex = 895
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(460, 127)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 17)
        Me.Label13.TabIndex = 898
        Me.Label13.Text = "Size"
        '
        'TextBoxSize
        '
        Me.TextBoxSize.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSize.Enabled = False
        Me.TextBoxSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TextBoxSize.Location = New System.Drawing.Point(525, 124)
        Me.TextBoxSize.MaxLength = 100
        Me.TextBoxSize.Name = "TextBoxSize"
        Me.TextBoxSize.Size = New System.Drawing.Size(95, 23)
        Me.TextBoxSize.TabIndex = 897
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonDelete.Location = New System.Drawing.Point(1063, 615)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(134, 26)
        Me.ButtonDelete.TabIndex = 926
        Me.ButtonDelete.Text = "Delete"
        '
        'ITEM_CODE
        '
        Me.ITEM_CODE.HeaderText = "Item"
        Me.ITEM_CODE.Name = "ITEM_CODE"
        Me.ITEM_CODE.ReadOnly = True
        '
        'CHALLAN_NUMBER
        '
        Me.CHALLAN_NUMBER.HeaderText = "Challan Number"
        Me.CHALLAN_NUMBER.Name = "CHALLAN_NUMBER"
        Me.CHALLAN_NUMBER.ReadOnly = True
        '
        'SUPPLIER
        '
        Me.SUPPLIER.HeaderText = "Supplier"
        Me.SUPPLIER.Name = "SUPPLIER"
        Me.SUPPLIER.ReadOnly = True
        '
        'RETURN_DATE
        '
        dataGridViewCellStyle22.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.RETURN_DATE.DefaultCellStyle = dataGridViewCellStyle22
        Me.RETURN_DATE.HeaderText = "Return Date"
        Me.RETURN_DATE.Name = "RETURN_DATE"
        Me.RETURN_DATE.ReadOnly = True
        '
        'dgvBatch
        '
        Me.dgvBatch.HeaderText = "Batch"
        Me.dgvBatch.Name = "dgvBatch"
        Me.dgvBatch.ReadOnly = True
        '
        'QUANTITY
        '
        Me.QUANTITY.HeaderText = "Quantity"
        Me.QUANTITY.Name = "QUANTITY"
        Me.QUANTITY.ReadOnly = True
        '
        'Weight
        '
        Me.Weight.HeaderText = "Weight"
        Me.Weight.Name = "WEIGHT"
        Me.Weight.ReadOnly = True
        '
        'dgvSize
        '
        Me.dgvSize.HeaderText = "Size"
        Me.dgvSize.Name = "dgvSize"
        Me.dgvSize.ReadOnly = True
        '
        'ITEM_PRICE
        '
        Me.ITEM_PRICE.HeaderText = "Price"
        Me.ITEM_PRICE.Name = "ITEM_PRICE"
        Me.ITEM_PRICE.ReadOnly = True
        '
        'ORDER_REF_NUMBER
        '
        Me.ORDER_REF_NUMBER.HeaderText = "Order Ref Number"
        Me.ORDER_REF_NUMBER.Name = "ORDER_REF_NUMBER"
        Me.ORDER_REF_NUMBER.ReadOnly = True
        '
        'RETURN_BY
        '
        Me.RETURN_BY.HeaderText = "Return By"
        Me.RETURN_BY.Name = "RETURN_BY"
        Me.RETURN_BY.ReadOnly = True
        '
        'REMARKS
        '
        Me.REMARKS.HeaderText = "Remarks"
        Me.REMARKS.Name = "REMARKS"
        Me.REMARKS.ReadOnly = True
        '
        'ENTRY_BY
        '
        Me.ENTRY_BY.HeaderText = "Entry By"
        Me.ENTRY_BY.Name = "ENTRY_BY"
        Me.ENTRY_BY.ReadOnly = True
        '
        'ENTRY_ON
        '
        dataGridViewCellStyle23.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.ENTRY_ON.DefaultCellStyle = dataGridViewCellStyle23
        Me.ENTRY_ON.HeaderText = "Entry On"
        Me.ENTRY_ON.Name = "ENTRY_ON"
        Me.ENTRY_ON.ReadOnly = True
        '
        'CostPrice
        '
        Me.CostPrice.HeaderText = "Cost Price"
        Me.CostPrice.Name = "CostPrice"
        Me.CostPrice.ReadOnly = True
        '
        'ReceiveDate
        '
        Me.ReceiveDate.HeaderText = "Receive Date"
        Me.ReceiveDate.Name = "ReceiveDate"
        Me.ReceiveDate.ReadOnly = True
        '
        'ExpireDate
        '
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.ReadOnly = True
        '
        'scm_ItemReturnToParty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1206, 643)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBoxSize)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBoxWeight)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxSizeReturn)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxWeightReturn)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ComboBoxReturnFrom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DateTimePickerChallanDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxReturnBy)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.TextBoxTotalAmountCash)
        Me.Controls.Add(Me.TextBoxReceiveAmountCash)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxTotalAmount)
        Me.Controls.Add(Me.LabelAdjustAmount)
        Me.Controls.Add(Me.TextBoxReceiveAmount)
        Me.Controls.Add(Me.LabelReturnQty)
        Me.Controls.Add(Me.TextBoxQuantityReturn)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxSupplier)
        Me.Controls.Add(Me.TextBoxBatch)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxReceivedDate)
        Me.Controls.Add(Me.DataGridViewMaterialReceive)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TextBoxInvNo)
        Me.Controls.Add(Me.ButtonPrintBill)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.LabelOrderRef)
        Me.Controls.Add(Me.TextBoxOrderRefNo)
        Me.Controls.Add(Me.LabelQuantity)
        Me.Controls.Add(Me.TextBoxQuantity)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DateTimePickerReturnDate)
        Me.Controls.Add(Me.TextBoxCostAmount)
        Me.Controls.Add(Me.DateTimePickerExpireDate)
        Me.Controls.Add(Me.LabelInvoice)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.TextBoxProductName)
        Me.Controls.Add(Me.LabelDiscount)
        Me.Controls.Add(Me.TextBoxVAT)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxSalePrice)
        Me.Controls.Add(Me.LabelInvoiceNo)
        Me.Controls.Add(Me.TextBoxSearchInvoiceNo)
        Me.Controls.Add(Me.ButtonShowReceive)
        Me.Controls.Add(Me.DateTimePickerSaleDateTo)
        Me.Controls.Add(Me.LabelSaleDateTo)
        Me.Controls.Add(Me.DateTimePickerSaleDateFrom)
        Me.Controls.Add(Me.LabelSaleDateFrom)
        Me.Controls.Add(Me.ComboBoxSupplierName)
        Me.Controls.Add(Me.CheckBoxShowCompany)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LabelCode)
        Me.Controls.Add(Me.txtProductCode)
        Me.Name = "scm_ItemReturnToParty"
        Me.Text = "scm_ItemReturnToParty"
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
