Partial Class StockInProductReturn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StockInProductReturn))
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
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtProductCode = New System.Windows.Forms.TextBox()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DataGridViewMaterialReceive = New System.Windows.Forms.DataGridView()
        Me.DateTimePickerSaleTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerSaleTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerSaleDateTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelSaleDateTo = New System.Windows.Forms.Label()
        Me.DateTimePickerSaleDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelSaleDateFrom = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelSaleDate = New System.Windows.Forms.Label()
        Me.TextBoxSaleDate = New System.Windows.Forms.TextBox()
        Me.LabelPrice = New System.Windows.Forms.Label()
        Me.TextBoxSalePrice = New System.Windows.Forms.TextBox()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.LabelQuantity = New System.Windows.Forms.Label()
        Me.TextBoxQuantity = New System.Windows.Forms.TextBox()
        Me.LabelReturnQty = New System.Windows.Forms.Label()
        Me.TextBoxQuantityReturn = New System.Windows.Forms.TextBox()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.LabelDiscount = New System.Windows.Forms.Label()
        Me.TextBoxDiscount = New System.Windows.Forms.TextBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.TextBoxProductName = New System.Windows.Forms.TextBox()
        Me.LabelInvoice = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.LabelAdjustAmount = New System.Windows.Forms.Label()
        Me.TextBoxReturnAmount = New System.Windows.Forms.TextBox()
        Me.ButtonSaleReturReport = New System.Windows.Forms.Button()
        Me.ButtonShowSales = New System.Windows.Forms.Button()
        Me.TextBoxSearchInvoiceNo = New System.Windows.Forms.TextBox()
        Me.LabelInvoiceNo = New System.Windows.Forms.Label()
        Me.ButtonPrintReceipt = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DateTimePickerExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxCostAmount = New System.Windows.Forms.TextBox()
        Me.DateTimePickerReceiveDate = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxSearchTrack = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxReturnAmountCash = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalAmountCash = New System.Windows.Forms.TextBox()
        Me.TextBoxBatch = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonStock = New System.Windows.Forms.Button()
        Me.TextBoxItem = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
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
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_INVOICE_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_SALES_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrackNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_UNIT_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_DISCOUNT_AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_DISCOUNT_P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_SALE_QUANTITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_QUNTITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReturnAmountCash = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Return_CostAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_ITEM_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Return_ReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Return_ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Return_Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductNameReturn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReturnQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleReturnAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleReturnAmountCash = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALE_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALE_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaleInvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerName1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrackNumber1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INVOICE_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryDue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrackNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALE_AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNT_AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNT_P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_PERSON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UNIT_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITEM_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BATCH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtProductCode
        '
        Me.txtProductCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtProductCode, "txtProductCode")
        Me.txtProductCode.Name = "txtProductCode"
        '
        'LabelCode
        '
        resources.ApplyResources(Me.LabelCode, "LabelCode")
        Me.LabelCode.Name = "LabelCode"
        '
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.INVOICE_NUMBER, Me.InventoryDue, Me.CustomerName, Me.SALES_DATE, Me.TrackNumber, Me.PRODUCT_NAME, Me.Quantity, Me.SALE_AMOUNT, Me.DISCOUNT_AMOUNT, Me.DISCOUNT_P, Me.SALES_PERSON, Me.UNIT_PRICE, Me.ITEM_CODE, Me.CostAmount, Me.ReceiveDate, Me.ExpireDate, Me.BATCH})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label3.Name = "Label3"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label11.Name = "Label11"
        '
        'DateTimePickerTimeTo
        '
        resources.ApplyResources(Me.DateTimePickerTimeTo, "DateTimePickerTimeTo")
        Me.DateTimePickerTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeTo.Name = "DateTimePickerTimeTo"
        Me.DateTimePickerTimeTo.ShowUpDown = True
        '
        'DateTimePickerTimeFrom
        '
        resources.ApplyResources(Me.DateTimePickerTimeFrom, "DateTimePickerTimeFrom")
        Me.DateTimePickerTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTimeFrom.Name = "DateTimePickerTimeFrom"
        Me.DateTimePickerTimeFrom.ShowUpDown = True
        '
        'DTPTo
        '
        resources.ApplyResources(Me.DTPTo, "DTPTo")
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Name = "DTPTo"
        '
        'LabelDateTo
        '
        resources.ApplyResources(Me.LabelDateTo, "LabelDateTo")
        Me.LabelDateTo.Name = "LabelDateTo"
        '
        'DTPFrom
        '
        resources.ApplyResources(Me.DTPFrom, "DTPFrom")
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Name = "DTPFrom"
        '
        'LabelDateFrom
        '
        resources.ApplyResources(Me.LabelDateFrom, "LabelDateFrom")
        Me.LabelDateFrom.Name = "LabelDateFrom"
        '
        'ButtonShow
        '
        resources.ApplyResources(Me.ButtonShow, "ButtonShow")
        Me.ButtonShow.Name = "ButtonShow"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.Name = "Label16"
        '
        'DataGridViewMaterialReceive
        '
        Me.DataGridViewMaterialReceive.AllowUserToAddRows = False
        resources.ApplyResources(Me.DataGridViewMaterialReceive, "DataGridViewMaterialReceive")
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewMaterialReceive.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewMaterialReceive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMaterialReceive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RETURN_DATE, Me.ProductNameReturn, Me.BatchNo, Me.ReturnQty, Me.SaleReturnAmount, Me.SaleReturnAmountCash, Me.REMARKS, Me.SALE_DATE, Me.SALE_PRICE, Me.ENTRY_BY, Me.ENTRY_ON, Me.SaleInvoiceNo, Me.CustomerName1, Me.TrackNumber1, Me.PRODUCT_CODE})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewMaterialReceive.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewMaterialReceive.Name = "DataGridViewMaterialReceive"
        Me.DataGridViewMaterialReceive.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewMaterialReceive.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        '
        'DateTimePickerSaleTimeTo
        '
        resources.ApplyResources(Me.DateTimePickerSaleTimeTo, "DateTimePickerSaleTimeTo")
        Me.DateTimePickerSaleTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleTimeTo.Name = "DateTimePickerSaleTimeTo"
        Me.DateTimePickerSaleTimeTo.ShowUpDown = True
        '
        'DateTimePickerSaleTimeFrom
        '
        resources.ApplyResources(Me.DateTimePickerSaleTimeFrom, "DateTimePickerSaleTimeFrom")
        Me.DateTimePickerSaleTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleTimeFrom.Name = "DateTimePickerSaleTimeFrom"
        Me.DateTimePickerSaleTimeFrom.ShowUpDown = True
        '
        'DateTimePickerSaleDateTo
        '
        resources.ApplyResources(Me.DateTimePickerSaleDateTo, "DateTimePickerSaleDateTo")
        Me.DateTimePickerSaleDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleDateTo.Name = "DateTimePickerSaleDateTo"
        '
        'LabelSaleDateTo
        '
        resources.ApplyResources(Me.LabelSaleDateTo, "LabelSaleDateTo")
        Me.LabelSaleDateTo.Name = "LabelSaleDateTo"
        '
        'DateTimePickerSaleDateFrom
        '
        resources.ApplyResources(Me.DateTimePickerSaleDateFrom, "DateTimePickerSaleDateFrom")
        Me.DateTimePickerSaleDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerSaleDateFrom.Name = "DateTimePickerSaleDateFrom"
        '
        'LabelSaleDateFrom
        '
        resources.ApplyResources(Me.LabelSaleDateFrom, "LabelSaleDateFrom")
        Me.LabelSaleDateFrom.Name = "LabelSaleDateFrom"
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label6.Name = "Label6"
        '
        'LabelSaleDate
        '
        resources.ApplyResources(Me.LabelSaleDate, "LabelSaleDate")
        Me.LabelSaleDate.Name = "LabelSaleDate"
        '
        'TextBoxSaleDate
        '
        Me.TextBoxSaleDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxSaleDate, "TextBoxSaleDate")
        Me.TextBoxSaleDate.Name = "TextBoxSaleDate"
        '
        'LabelPrice
        '
        resources.ApplyResources(Me.LabelPrice, "LabelPrice")
        Me.LabelPrice.Name = "LabelPrice"
        '
        'TextBoxSalePrice
        '
        Me.TextBoxSalePrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxSalePrice, "TextBoxSalePrice")
        Me.TextBoxSalePrice.Name = "TextBoxSalePrice"
        '
        'LabelRemarks
        '
        resources.ApplyResources(Me.LabelRemarks, "LabelRemarks")
        Me.LabelRemarks.Name = "LabelRemarks"
        '
        'TextBoxRemarks
        '
        resources.ApplyResources(Me.TextBoxRemarks, "TextBoxRemarks")
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        '
        'LabelQuantity
        '
        resources.ApplyResources(Me.LabelQuantity, "LabelQuantity")
        Me.LabelQuantity.Name = "LabelQuantity"
        '
        'TextBoxQuantity
        '
        Me.TextBoxQuantity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxQuantity, "TextBoxQuantity")
        Me.TextBoxQuantity.Name = "TextBoxQuantity"
        '
        'LabelReturnQty
        '
        resources.ApplyResources(Me.LabelReturnQty, "LabelReturnQty")
        Me.LabelReturnQty.Name = "LabelReturnQty"
        '
        'TextBoxQuantityReturn
        '
        resources.ApplyResources(Me.TextBoxQuantityReturn, "TextBoxQuantityReturn")
        Me.TextBoxQuantityReturn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxQuantityReturn.Name = "TextBoxQuantityReturn"
        '
        'TextBoxItemCode
        '
        resources.ApplyResources(Me.TextBoxItemCode, "TextBoxItemCode")
        Me.TextBoxItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        '
        'LabelDiscount
        '
        resources.ApplyResources(Me.LabelDiscount, "LabelDiscount")
        Me.LabelDiscount.Name = "LabelDiscount"
        '
        'TextBoxDiscount
        '
        Me.TextBoxDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxDiscount, "TextBoxDiscount")
        Me.TextBoxDiscount.Name = "TextBoxDiscount"
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        resources.ApplyResources(Me.GroupBoxSearch, "GroupBoxSearch")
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
        'LabelName
        '
        resources.ApplyResources(Me.LabelName, "LabelName")
        Me.LabelName.Name = "LabelName"
        '
        'TextBoxProductName
        '
        Me.TextBoxProductName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxProductName, "TextBoxProductName")
        Me.TextBoxProductName.Name = "TextBoxProductName"
        '
        'LabelInvoice
        '
        resources.ApplyResources(Me.LabelInvoice, "LabelInvoice")
        Me.LabelInvoice.Name = "LabelInvoice"
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxInvoiceNumber, "TextBoxInvoiceNumber")
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        '
        'LabelAdjustAmount
        '
        resources.ApplyResources(Me.LabelAdjustAmount, "LabelAdjustAmount")
        Me.LabelAdjustAmount.Name = "LabelAdjustAmount"
        '
        'TextBoxReturnAmount
        '
        resources.ApplyResources(Me.TextBoxReturnAmount, "TextBoxReturnAmount")
        Me.TextBoxReturnAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReturnAmount.Name = "TextBoxReturnAmount"
        '
        'ButtonSaleReturReport
        '
        resources.ApplyResources(Me.ButtonSaleReturReport, "ButtonSaleReturReport")
        Me.ButtonSaleReturReport.Name = "ButtonSaleReturReport"
        '
        'ButtonShowSales
        '
        resources.ApplyResources(Me.ButtonShowSales, "ButtonShowSales")
        Me.ButtonShowSales.Name = "ButtonShowSales"
        '
        'TextBoxSearchInvoiceNo
        '
        Me.TextBoxSearchInvoiceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxSearchInvoiceNo, "TextBoxSearchInvoiceNo")
        Me.TextBoxSearchInvoiceNo.Name = "TextBoxSearchInvoiceNo"
        '
        'LabelInvoiceNo
        '
        resources.ApplyResources(Me.LabelInvoiceNo, "LabelInvoiceNo")
        Me.LabelInvoiceNo.Name = "LabelInvoiceNo"
        '
        'ButtonPrintReceipt
        '
        resources.ApplyResources(Me.ButtonPrintReceipt, "ButtonPrintReceipt")
        Me.ButtonPrintReceipt.Name = "ButtonPrintReceipt"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RETURN_INVOICE_NUMBER, Me.RETURN_SALES_DATE, Me.TrackNo, Me.RETURN_PRODUCT_NAME, Me.RETURN_UNIT_PRICE, Me.RETURN_DISCOUNT_AMOUNT, Me.RETURN_DISCOUNT_P, Me.RETURN_SALE_QUANTITY, Me.RETURN_QUNTITY, Me.RETURN_AMOUNT, Me.ReturnAmountCash, Me.Return_CostAmount, Me.RETURN_REMARKS, Me.RETURN_ITEM_CODE, Me.Return_ReceiveDate, Me.Return_ExpireDate, Me.Return_Batch})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView2.Name = "DataGridView2"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        '
        'DateTimePickerExpireDate
        '
        Me.DateTimePickerExpireDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.DateTimePickerExpireDate, "DateTimePickerExpireDate")
        Me.DateTimePickerExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerExpireDate.Name = "DateTimePickerExpireDate"
        '
        'TextBoxCostAmount
        '
        resources.ApplyResources(Me.TextBoxCostAmount, "TextBoxCostAmount")
        Me.TextBoxCostAmount.Name = "TextBoxCostAmount"
        '
        'DateTimePickerReceiveDate
        '
        Me.DateTimePickerReceiveDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.DateTimePickerReceiveDate, "DateTimePickerReceiveDate")
        Me.DateTimePickerReceiveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerReceiveDate.Name = "DateTimePickerReceiveDate"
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
        'TextBoxTotalAmount
        '
        resources.ApplyResources(Me.TextBoxTotalAmount, "TextBoxTotalAmount")
        Me.TextBoxTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TextBoxReturnAmountCash
        '
        resources.ApplyResources(Me.TextBoxReturnAmountCash, "TextBoxReturnAmountCash")
        Me.TextBoxReturnAmountCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReturnAmountCash.Name = "TextBoxReturnAmountCash"
        '
        'TextBoxTotalAmountCash
        '
        resources.ApplyResources(Me.TextBoxTotalAmountCash, "TextBoxTotalAmountCash")
        Me.TextBoxTotalAmountCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalAmountCash.Name = "TextBoxTotalAmountCash"
        '
        'TextBoxBatch
        '
        Me.TextBoxBatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxBatch, "TextBoxBatch")
        Me.TextBoxBatch.Name = "TextBoxBatch"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'ButtonStock
        '
        resources.ApplyResources(Me.ButtonStock, "ButtonStock")
        Me.ButtonStock.Name = "ButtonStock"
        Me.ButtonStock.UseVisualStyleBackColor = False
        '
        'TextBoxItem
        '
        Me.TextBoxItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxItem, "TextBoxItem")
        Me.TextBoxItem.Name = "TextBoxItem"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        '
        'DataGridViewTextBoxColumn1
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle10.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle11.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle12.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle12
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
        resources.ApplyResources(Me.DataGridViewTextBoxColumn9, "DataGridViewTextBoxColumn9")
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle13
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle14.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.DataGridViewTextBoxColumn11, "DataGridViewTextBoxColumn11")
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle15.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.DataGridViewTextBoxColumn12, "DataGridViewTextBoxColumn12")
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn13, "DataGridViewTextBoxColumn13")
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn14, "DataGridViewTextBoxColumn14")
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn15, "DataGridViewTextBoxColumn15")
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle16.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle16
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle17.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle17
        resources.ApplyResources(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17")
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle18
        resources.ApplyResources(Me.DataGridViewTextBoxColumn18, "DataGridViewTextBoxColumn18")
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle19.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle19
        resources.ApplyResources(Me.DataGridViewTextBoxColumn19, "DataGridViewTextBoxColumn19")
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle20.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle20
        resources.ApplyResources(Me.DataGridViewTextBoxColumn20, "DataGridViewTextBoxColumn20")
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle21.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle21
        resources.ApplyResources(Me.DataGridViewTextBoxColumn21, "DataGridViewTextBoxColumn21")
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn22, "DataGridViewTextBoxColumn22")
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle22.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle22
        resources.ApplyResources(Me.DataGridViewTextBoxColumn23, "DataGridViewTextBoxColumn23")
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle23.Format = "yyyy-MM-dd HH:mm:ss.fff"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle23
        resources.ApplyResources(Me.DataGridViewTextBoxColumn24, "DataGridViewTextBoxColumn24")
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn25, "DataGridViewTextBoxColumn25")
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle24.Format = "yyyy-MM-dd HH:mm:ss.fff"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle24
        resources.ApplyResources(Me.DataGridViewTextBoxColumn26, "DataGridViewTextBoxColumn26")
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn27, "DataGridViewTextBoxColumn27")
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle25
        resources.ApplyResources(Me.DataGridViewTextBoxColumn28, "DataGridViewTextBoxColumn28")
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle26
        resources.ApplyResources(Me.DataGridViewTextBoxColumn29, "DataGridViewTextBoxColumn29")
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle27
        resources.ApplyResources(Me.DataGridViewTextBoxColumn30, "DataGridViewTextBoxColumn30")
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle28
        resources.ApplyResources(Me.DataGridViewTextBoxColumn31, "DataGridViewTextBoxColumn31")
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle29
        resources.ApplyResources(Me.DataGridViewTextBoxColumn32, "DataGridViewTextBoxColumn32")
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle30
        resources.ApplyResources(Me.DataGridViewTextBoxColumn33, "DataGridViewTextBoxColumn33")
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn34, "DataGridViewTextBoxColumn34")
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle31
        resources.ApplyResources(Me.DataGridViewTextBoxColumn35, "DataGridViewTextBoxColumn35")
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle32
        resources.ApplyResources(Me.DataGridViewTextBoxColumn36, "DataGridViewTextBoxColumn36")
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn37, "DataGridViewTextBoxColumn37")
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle33
        resources.ApplyResources(Me.DataGridViewTextBoxColumn38, "DataGridViewTextBoxColumn38")
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn39, "DataGridViewTextBoxColumn39")
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle34
        resources.ApplyResources(Me.DataGridViewTextBoxColumn40, "DataGridViewTextBoxColumn40")
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle35
        resources.ApplyResources(Me.DataGridViewTextBoxColumn41, "DataGridViewTextBoxColumn41")
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn42
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle36
        resources.ApplyResources(Me.DataGridViewTextBoxColumn42, "DataGridViewTextBoxColumn42")
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle37
        resources.ApplyResources(Me.DataGridViewTextBoxColumn43, "DataGridViewTextBoxColumn43")
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle38
        resources.ApplyResources(Me.DataGridViewTextBoxColumn44, "DataGridViewTextBoxColumn44")
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        '
        'DataGridViewTextBoxColumn45
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn45, "DataGridViewTextBoxColumn45")
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle39
        resources.ApplyResources(Me.DataGridViewTextBoxColumn46, "DataGridViewTextBoxColumn46")
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        '
        'DataGridViewTextBoxColumn47
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn47, "DataGridViewTextBoxColumn47")
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        '
        'DataGridViewTextBoxColumn48
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn48, "DataGridViewTextBoxColumn48")
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        '
        'DataGridViewTextBoxColumn49
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn49, "DataGridViewTextBoxColumn49")
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        '
        'DataGridViewTextBoxColumn50
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn50, "DataGridViewTextBoxColumn50")
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'RETURN_INVOICE_NUMBER
        '
        resources.ApplyResources(Me.RETURN_INVOICE_NUMBER, "RETURN_INVOICE_NUMBER")
        Me.RETURN_INVOICE_NUMBER.Name = "RETURN_INVOICE_NUMBER"
        Me.RETURN_INVOICE_NUMBER.ReadOnly = True
        '
        'RETURN_SALES_DATE
        '
        DataGridViewCellStyle40.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.RETURN_SALES_DATE.DefaultCellStyle = DataGridViewCellStyle40
        resources.ApplyResources(Me.RETURN_SALES_DATE, "RETURN_SALES_DATE")
        Me.RETURN_SALES_DATE.Name = "RETURN_SALES_DATE"
        Me.RETURN_SALES_DATE.ReadOnly = True
        '
        'TrackNo
        '
        resources.ApplyResources(Me.TrackNo, "TrackNo")
        Me.TrackNo.Name = "TrackNo"
        '
        'RETURN_PRODUCT_NAME
        '
        resources.ApplyResources(Me.RETURN_PRODUCT_NAME, "RETURN_PRODUCT_NAME")
        Me.RETURN_PRODUCT_NAME.Name = "RETURN_PRODUCT_NAME"
        Me.RETURN_PRODUCT_NAME.ReadOnly = True
        '
        'RETURN_UNIT_PRICE
        '
        resources.ApplyResources(Me.RETURN_UNIT_PRICE, "RETURN_UNIT_PRICE")
        Me.RETURN_UNIT_PRICE.Name = "RETURN_UNIT_PRICE"
        Me.RETURN_UNIT_PRICE.ReadOnly = True
        '
        'RETURN_DISCOUNT_AMOUNT
        '
        resources.ApplyResources(Me.RETURN_DISCOUNT_AMOUNT, "RETURN_DISCOUNT_AMOUNT")
        Me.RETURN_DISCOUNT_AMOUNT.Name = "RETURN_DISCOUNT_AMOUNT"
        '
        'RETURN_DISCOUNT_P
        '
        resources.ApplyResources(Me.RETURN_DISCOUNT_P, "RETURN_DISCOUNT_P")
        Me.RETURN_DISCOUNT_P.Name = "RETURN_DISCOUNT_P"
        '
        'RETURN_SALE_QUANTITY
        '
        resources.ApplyResources(Me.RETURN_SALE_QUANTITY, "RETURN_SALE_QUANTITY")
        Me.RETURN_SALE_QUANTITY.Name = "RETURN_SALE_QUANTITY"
        '
        'RETURN_QUNTITY
        '
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RETURN_QUNTITY.DefaultCellStyle = DataGridViewCellStyle41
        resources.ApplyResources(Me.RETURN_QUNTITY, "RETURN_QUNTITY")
        Me.RETURN_QUNTITY.Name = "RETURN_QUNTITY"
        '
        'RETURN_AMOUNT
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RETURN_AMOUNT.DefaultCellStyle = DataGridViewCellStyle42
        resources.ApplyResources(Me.RETURN_AMOUNT, "RETURN_AMOUNT")
        Me.RETURN_AMOUNT.Name = "RETURN_AMOUNT"
        '
        'ReturnAmountCash
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ReturnAmountCash.DefaultCellStyle = DataGridViewCellStyle43
        resources.ApplyResources(Me.ReturnAmountCash, "ReturnAmountCash")
        Me.ReturnAmountCash.Name = "ReturnAmountCash"
        '
        'Return_CostAmount
        '
        resources.ApplyResources(Me.Return_CostAmount, "Return_CostAmount")
        Me.Return_CostAmount.Name = "RETURN_CostAmount"
        '
        'RETURN_REMARKS
        '
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RETURN_REMARKS.DefaultCellStyle = DataGridViewCellStyle44
        resources.ApplyResources(Me.RETURN_REMARKS, "RETURN_REMARKS")
        Me.RETURN_REMARKS.Name = "RETURN_REMARKS"
        '
        'RETURN_ITEM_CODE
        '
        resources.ApplyResources(Me.RETURN_ITEM_CODE, "RETURN_ITEM_CODE")
        Me.RETURN_ITEM_CODE.Name = "RETURN_ITEM_CODE"
        Me.RETURN_ITEM_CODE.ReadOnly = True
        '
        'Return_ReceiveDate
        '
        resources.ApplyResources(Me.Return_ReceiveDate, "Return_ReceiveDate")
        Me.Return_ReceiveDate.Name = "RETURN_ReceiveDate"
        '
        'Return_ExpireDate
        '
        resources.ApplyResources(Me.Return_ExpireDate, "Return_ExpireDate")
        Me.Return_ExpireDate.Name = "RETURN_ExpireDate"
        '
        'Return_Batch
        '
        resources.ApplyResources(Me.Return_Batch, "Return_Batch")
        Me.Return_Batch.Name = "RETURN_BATCH"
        '
        'RETURN_DATE
        '
        DataGridViewCellStyle45.Format = "yyyy-MM-dd HH:mm:ss.fff"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.RETURN_DATE.DefaultCellStyle = DataGridViewCellStyle45
        resources.ApplyResources(Me.RETURN_DATE, "RETURN_DATE")
        Me.RETURN_DATE.Name = "RETURN_DATE"
        Me.RETURN_DATE.ReadOnly = True
        '
        'ProductNameReturn
        '
        resources.ApplyResources(Me.ProductNameReturn, "ProductNameReturn")
        Me.ProductNameReturn.Name = "ProductNameReturn"
        Me.ProductNameReturn.ReadOnly = True
        '
        'BatchNo
        '
        resources.ApplyResources(Me.BatchNo, "BatchNo")
        Me.BatchNo.Name = "BatchNo"
        Me.BatchNo.ReadOnly = True
        '
        'ReturnQty
        '
        resources.ApplyResources(Me.ReturnQty, "ReturnQty")
        Me.ReturnQty.Name = "ReturnQty"
        Me.ReturnQty.ReadOnly = True
        '
        'SaleReturnAmount
        '
        resources.ApplyResources(Me.SaleReturnAmount, "SaleReturnAmount")
        Me.SaleReturnAmount.Name = "SaleReturnAmount"
        Me.SaleReturnAmount.ReadOnly = True
        '
        'SaleReturnAmountCash
        '
        resources.ApplyResources(Me.SaleReturnAmountCash, "SaleReturnAmountCash")
        Me.SaleReturnAmountCash.Name = "SaleReturnAmountCash"
        Me.SaleReturnAmountCash.ReadOnly = True
        '
        'REMARKS
        '
        resources.ApplyResources(Me.REMARKS, "REMARKS")
        Me.REMARKS.Name = "REMARKS"
        Me.REMARKS.ReadOnly = True
        '
        'SALE_DATE
        '
        DataGridViewCellStyle46.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.SALE_DATE.DefaultCellStyle = DataGridViewCellStyle46
        resources.ApplyResources(Me.SALE_DATE, "SALE_DATE")
        Me.SALE_DATE.Name = "SALE_DATE"
        Me.SALE_DATE.ReadOnly = True
        '
        'SALE_PRICE
        '
        resources.ApplyResources(Me.SALE_PRICE, "SALE_PRICE")
        Me.SALE_PRICE.Name = "SALE_PRICE"
        Me.SALE_PRICE.ReadOnly = True
        '
        'ENTRY_BY
        '
        resources.ApplyResources(Me.ENTRY_BY, "ENTRY_BY")
        Me.ENTRY_BY.Name = "ENTRY_BY"
        Me.ENTRY_BY.ReadOnly = True
        '
        'ENTRY_ON
        '
        DataGridViewCellStyle47.Format = "yyyy-MM-dd HH:mm:ss.fff"
        DataGridViewCellStyle47.NullValue = Nothing
        Me.ENTRY_ON.DefaultCellStyle = DataGridViewCellStyle47
        resources.ApplyResources(Me.ENTRY_ON, "ENTRY_ON")
        Me.ENTRY_ON.Name = "ENTRY_ON"
        Me.ENTRY_ON.ReadOnly = True
        '
        'SaleInvoiceNo
        '
        resources.ApplyResources(Me.SaleInvoiceNo, "SaleInvoiceNo")
        Me.SaleInvoiceNo.Name = "SaleInvoiceNo"
        Me.SaleInvoiceNo.ReadOnly = True
        '
        'CustomerName1
        '
        resources.ApplyResources(Me.CustomerName1, "CustomerName1")
        Me.CustomerName1.Name = "CustomerName1"
        Me.CustomerName1.ReadOnly = True
        '
        'TrackNumber1
        '
        resources.ApplyResources(Me.TrackNumber1, "TrackNumber1")
        Me.TrackNumber1.Name = "TrackNumber1"
        Me.TrackNumber1.ReadOnly = True
        '
        'PRODUCT_CODE
        '
        resources.ApplyResources(Me.PRODUCT_CODE, "PRODUCT_CODE")
        Me.PRODUCT_CODE.Name = "PRODUCT_CODE"
        Me.PRODUCT_CODE.ReadOnly = True
        '
        'INVOICE_NUMBER
        '
        resources.ApplyResources(Me.INVOICE_NUMBER, "INVOICE_NUMBER")
        Me.INVOICE_NUMBER.Name = "INVOICE_NUMBER"
        Me.INVOICE_NUMBER.ReadOnly = True
        '
        'InventoryDue
        '
        resources.ApplyResources(Me.InventoryDue, "InventoryDue")
        Me.InventoryDue.Name = "InventoryDue"
        Me.InventoryDue.ReadOnly = True
        '
        'CustomerName
        '
        resources.ApplyResources(Me.CustomerName, "CustomerName")
        Me.CustomerName.Name = "CustomerName"
        Me.CustomerName.ReadOnly = True
        '
        'SALES_DATE
        '
        DataGridViewCellStyle48.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.SALES_DATE.DefaultCellStyle = DataGridViewCellStyle48
        resources.ApplyResources(Me.SALES_DATE, "SALES_DATE")
        Me.SALES_DATE.Name = "SALES_DATE"
        Me.SALES_DATE.ReadOnly = True
        '
        'TrackNumber
        '
        resources.ApplyResources(Me.TrackNumber, "TrackNumber")
        Me.TrackNumber.Name = "TrackNumber"
        Me.TrackNumber.ReadOnly = True
        '
        'PRODUCT_NAME
        '
        resources.ApplyResources(Me.PRODUCT_NAME, "PRODUCT_NAME")
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.ReadOnly = True
        '
        'Quantity
        '
        resources.ApplyResources(Me.Quantity, "Quantity")
        Me.Quantity.Name = "Quantity"
        Me.Quantity.ReadOnly = True
        '
        'SALE_AMOUNT
        '
        resources.ApplyResources(Me.SALE_AMOUNT, "SALE_AMOUNT")
        Me.SALE_AMOUNT.Name = "SALE_AMOUNT"
        Me.SALE_AMOUNT.ReadOnly = True
        '
        'DISCOUNT_AMOUNT
        '
        resources.ApplyResources(Me.DISCOUNT_AMOUNT, "DISCOUNT_AMOUNT")
        Me.DISCOUNT_AMOUNT.Name = "DISCOUNT_AMOUNT"
        Me.DISCOUNT_AMOUNT.ReadOnly = True
        '
        'DISCOUNT_P
        '
        resources.ApplyResources(Me.DISCOUNT_P, "DISCOUNT_P")
        Me.DISCOUNT_P.Name = "DISCOUNT_P"
        Me.DISCOUNT_P.ReadOnly = True
        '
        'SALES_PERSON
        '
        resources.ApplyResources(Me.SALES_PERSON, "SALES_PERSON")
        Me.SALES_PERSON.Name = "SALES_PERSON"
        Me.SALES_PERSON.ReadOnly = True
        '
        'UNIT_PRICE
        '
        resources.ApplyResources(Me.UNIT_PRICE, "UNIT_PRICE")
        Me.UNIT_PRICE.Name = "UNIT_PRICE"
        Me.UNIT_PRICE.ReadOnly = True
        '
        'ITEM_CODE
        '
        resources.ApplyResources(Me.ITEM_CODE, "ITEM_CODE")
        Me.ITEM_CODE.Name = "ITEM_CODE"
        Me.ITEM_CODE.ReadOnly = True
        '
        'CostAmount
        '
        resources.ApplyResources(Me.CostAmount, "CostAmount")
        Me.CostAmount.Name = "CostAmount"
        Me.CostAmount.ReadOnly = True
        '
        'ReceiveDate
        '
        resources.ApplyResources(Me.ReceiveDate, "ReceiveDate")
        Me.ReceiveDate.Name = "ReceiveDate"
        Me.ReceiveDate.ReadOnly = True
        '
        'ExpireDate
        '
        resources.ApplyResources(Me.ExpireDate, "ExpireDate")
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.ReadOnly = True
        '
        'BATCH
        '
        resources.ApplyResources(Me.BATCH, "BATCH")
        Me.BATCH.Name = "BATCH"
        Me.BATCH.ReadOnly = True
        '
        'StockInProductReturn
        '
        Me.AcceptButton = Me.btnSave
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxItem)
        Me.Controls.Add(Me.ButtonStock)
        Me.Controls.Add(Me.TextBoxBatch)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxTotalAmountCash)
        Me.Controls.Add(Me.TextBoxReturnAmountCash)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxTotalAmount)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxSearchTrack)
        Me.Controls.Add(Me.DateTimePickerReceiveDate)
        Me.Controls.Add(Me.TextBoxCostAmount)
        Me.Controls.Add(Me.DateTimePickerExpireDate)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.ButtonPrintReceipt)
        Me.Controls.Add(Me.LabelInvoiceNo)
        Me.Controls.Add(Me.TextBoxSearchInvoiceNo)
        Me.Controls.Add(Me.ButtonShowSales)
        Me.Controls.Add(Me.ButtonSaleReturReport)
        Me.Controls.Add(Me.LabelAdjustAmount)
        Me.Controls.Add(Me.TextBoxReturnAmount)
        Me.Controls.Add(Me.LabelInvoice)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.LabelName)
        Me.Controls.Add(Me.TextBoxProductName)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.LabelDiscount)
        Me.Controls.Add(Me.TextBoxDiscount)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Controls.Add(Me.LabelReturnQty)
        Me.Controls.Add(Me.TextBoxQuantityReturn)
        Me.Controls.Add(Me.LabelQuantity)
        Me.Controls.Add(Me.TextBoxQuantity)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.LabelPrice)
        Me.Controls.Add(Me.TextBoxSalePrice)
        Me.Controls.Add(Me.LabelSaleDate)
        Me.Controls.Add(Me.TextBoxSaleDate)
        Me.Controls.Add(Me.DateTimePickerSaleTimeTo)
        Me.Controls.Add(Me.DateTimePickerSaleTimeFrom)
        Me.Controls.Add(Me.DateTimePickerSaleDateTo)
        Me.Controls.Add(Me.LabelSaleDateTo)
        Me.Controls.Add(Me.DateTimePickerSaleDateFrom)
        Me.Controls.Add(Me.LabelSaleDateFrom)
        Me.Controls.Add(Me.DataGridViewMaterialReceive)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DateTimePickerTimeTo)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.LabelCode)
        Me.Controls.Add(Me.txtProductCode)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "StockInProductReturn"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
