Imports System.ComponentModel
Imports ClassLibraryMicrosoftVisualStudio
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

Partial Class StockOutProductPartyReturn
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StockOutProductPartyReturn))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.LabelQuantity = New System.Windows.Forms.Label()
        Me.TextBoxQuantity = New System.Windows.Forms.TextBox()
        Me.LabelOrderRef = New System.Windows.Forms.Label()
        Me.TextBoxOrderRefNo = New System.Windows.Forms.TextBox()
        Me.DateTimePickerTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.ButtonPrintBill = New System.Windows.Forms.Button()
        Me.TextBoxInvNo = New System.Windows.Forms.TextBox()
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
        Me.RECEIVED_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewMaterialReceive = New System.Windows.Forms.DataGridView()
        Me.ITEM_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHALLAN_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SUPPLIER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBatch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QUANTITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITEM_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ORDER_REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.txtProductCode = New System.Windows.Forms.TextBox()
        Me.CheckBoxShowCompany = New System.Windows.Forms.CheckBox()
        Me.ComboBoxSupplierName = New System.Windows.Forms.ComboBox()
        Me.LabelInvoiceNo = New System.Windows.Forms.Label()
        Me.TextBoxSearchInvoiceNo = New System.Windows.Forms.TextBox()
        Me.ButtonShowReceive = New System.Windows.Forms.Button()
        Me.DateTimePickerSaleTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerSaleTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerSaleDateTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelSaleDateTo = New System.Windows.Forms.Label()
        Me.DateTimePickerSaleDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelSaleDateFrom = New System.Windows.Forms.Label()
        Me.DateTimePickerReturnDate = New System.Windows.Forms.DateTimePicker()
        Me.TextBoxCostAmount = New System.Windows.Forms.TextBox()
        Me.DateTimePickerExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelInvoice = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.TextBoxProductName = New System.Windows.Forms.TextBox()
        Me.LabelDiscount = New System.Windows.Forms.Label()
        Me.TextBoxVAT = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxSalePrice = New System.Windows.Forms.TextBox()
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
        Me.ReceiveAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveAmountCash = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_ORDER_REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_ITEM_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Return_ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_RETURN_DATE = New AlnoLia.CalendarColumn()
        Me.RETURN_RETURN_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_RECEIVED_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxSupplier = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalAmountCash = New System.Windows.Forms.TextBox()
        Me.TextBoxReceiveAmountCash = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.LabelAdjustAmount = New System.Windows.Forms.Label()
        Me.TextBoxReceiveAmount = New System.Windows.Forms.TextBox()
        Me.LabelReturnQty = New System.Windows.Forms.Label()
        Me.TextBoxQuantityReturn = New System.Windows.Forms.TextBox()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxReturnBy = New System.Windows.Forms.TextBox()
        Me.DateTimePickerChallanDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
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
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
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
        Me.TextBoxReceivedDate = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxBatch = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonStock = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxItem = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSave
        '
        resources.ApplyResources(Me.btnSave, "btnSave")
        Me.btnSave.Name = "btnSave"
        '
        'LabelQuantity
        '
        resources.ApplyResources(Me.LabelQuantity, "LabelQuantity")
        Me.LabelQuantity.Name = "LabelQuantity"
        '
        'TextBoxQuantity
        '
        Me.TextBoxQuantity.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxQuantity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxQuantity, "TextBoxQuantity")
        Me.TextBoxQuantity.Name = "TextBoxQuantity"
        '
        'LabelOrderRef
        '
        resources.ApplyResources(Me.LabelOrderRef, "LabelOrderRef")
        Me.LabelOrderRef.Name = "LabelOrderRef"
        '
        'TextBoxOrderRefNo
        '
        Me.TextBoxOrderRefNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxOrderRefNo, "TextBoxOrderRefNo")
        Me.TextBoxOrderRefNo.Name = "TextBoxOrderRefNo"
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
        'ButtonPrintBill
        '
        resources.ApplyResources(Me.ButtonPrintBill, "ButtonPrintBill")
        Me.ButtonPrintBill.Name = "ButtonPrintBill"
        '
        'TextBoxInvNo
        '
        resources.ApplyResources(Me.TextBoxInvNo, "TextBoxInvNo")
        Me.TextBoxInvNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvNo.Name = "TextBoxInvNo"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RECEIVED_SUPPLIER_NAME, Me.RECEIVED_CHALLAN_NUMBER, Me.BatchNo, Me.RECEIVED_PRODUCT_CODE, Me.RECEIVED_PRODUCT_NAME, Me.RECEIVED_SUPPLIER, Me.RECEIVED_PRICE, Me.RECEIVED_VAT, Me.RECEIVED_UnitSalePrice, Me.RECEIVED_QUANTITY, Me.RECEIVED_DATE, Me.RECEIVED_ExpireDate})
        Me.DataGridView1.Name = "DataGridView1"
        '
        'RECEIVED_SUPPLIER_NAME
        '
        resources.ApplyResources(Me.RECEIVED_SUPPLIER_NAME, "RECEIVED_SUPPLIER_NAME")
        Me.RECEIVED_SUPPLIER_NAME.Name = "RECEIVED_SUPPLIER_NAME"
        '
        'RECEIVED_CHALLAN_NUMBER
        '
        resources.ApplyResources(Me.RECEIVED_CHALLAN_NUMBER, "RECEIVED_CHALLAN_NUMBER")
        Me.RECEIVED_CHALLAN_NUMBER.Name = "RECEIVED_CHALLAN_NUMBER"
        '
        'BatchNo
        '
        resources.ApplyResources(Me.BatchNo, "BatchNo")
        Me.BatchNo.Name = "BatchNo"
        '
        'RECEIVED_PRODUCT_CODE
        '
        resources.ApplyResources(Me.RECEIVED_PRODUCT_CODE, "RECEIVED_PRODUCT_CODE")
        Me.RECEIVED_PRODUCT_CODE.Name = "RECEIVED_PRODUCT_CODE"
        Me.RECEIVED_PRODUCT_CODE.ReadOnly = True
        '
        'RECEIVED_PRODUCT_NAME
        '
        resources.ApplyResources(Me.RECEIVED_PRODUCT_NAME, "RECEIVED_PRODUCT_NAME")
        Me.RECEIVED_PRODUCT_NAME.Name = "RECEIVED_PRODUCT_NAME"
        Me.RECEIVED_PRODUCT_NAME.ReadOnly = True
        '
        'RECEIVED_SUPPLIER
        '
        resources.ApplyResources(Me.RECEIVED_SUPPLIER, "RECEIVED_SUPPLIER")
        Me.RECEIVED_SUPPLIER.Name = "RECEIVED_SUPPLIER"
        Me.RECEIVED_SUPPLIER.ReadOnly = True
        '
        'RECEIVED_PRICE
        '
        resources.ApplyResources(Me.RECEIVED_PRICE, "RECEIVED_PRICE")
        Me.RECEIVED_PRICE.Name = "RECEIVED_PRICE"
        '
        'RECEIVED_VAT
        '
        resources.ApplyResources(Me.RECEIVED_VAT, "RECEIVED_VAT")
        Me.RECEIVED_VAT.Name = "RECEIVED_VAT"
        '
        'RECEIVED_UnitSalePrice
        '
        resources.ApplyResources(Me.RECEIVED_UnitSalePrice, "RECEIVED_UnitSalePrice")
        Me.RECEIVED_UnitSalePrice.Name = "RECEIVED_UnitSalePrice"
        '
        'RECEIVED_QUANTITY
        '
        resources.ApplyResources(Me.RECEIVED_QUANTITY, "RECEIVED_QUANTITY")
        Me.RECEIVED_QUANTITY.Name = "RECEIVED_QUANTITY"
        '
        'RECEIVED_DATE
        '
        DataGridViewCellStyle1.NullValue = Nothing
        Me.RECEIVED_DATE.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.RECEIVED_DATE, "RECEIVED_DATE")
        Me.RECEIVED_DATE.Name = "RECEIVED_DATE"
        '
        'RECEIVED_ExpireDate
        '
        resources.ApplyResources(Me.RECEIVED_ExpireDate, "RECEIVED_ExpireDate")
        Me.RECEIVED_ExpireDate.Name = "RECEIVED_ExpireDate"
        '
        'DataGridViewMaterialReceive
        '
        Me.DataGridViewMaterialReceive.AllowUserToAddRows = False
        resources.ApplyResources(Me.DataGridViewMaterialReceive, "DataGridViewMaterialReceive")
        Me.DataGridViewMaterialReceive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMaterialReceive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ITEM_CODE, Me.CHALLAN_NUMBER, Me.SUPPLIER, Me.RETURN_DATE, Me.dgvBatch, Me.QUANTITY, Me.ITEM_PRICE, Me.ORDER_REF_NUMBER, Me.RETURN_BY, Me.REMARKS, Me.ENTRY_BY, Me.ENTRY_ON, Me.CostPrice, Me.ReceiveDate, Me.ExpireDate})
        Me.DataGridViewMaterialReceive.Name = "DataGridViewMaterialReceive"
        Me.DataGridViewMaterialReceive.ReadOnly = True
        '
        'ITEM_CODE
        '
        resources.ApplyResources(Me.ITEM_CODE, "ITEM_CODE")
        Me.ITEM_CODE.Name = "ITEM_CODE"
        Me.ITEM_CODE.ReadOnly = True
        '
        'CHALLAN_NUMBER
        '
        resources.ApplyResources(Me.CHALLAN_NUMBER, "CHALLAN_NUMBER")
        Me.CHALLAN_NUMBER.Name = "CHALLAN_NUMBER"
        Me.CHALLAN_NUMBER.ReadOnly = True
        '
        'SUPPLIER
        '
        resources.ApplyResources(Me.SUPPLIER, "SUPPLIER")
        Me.SUPPLIER.Name = "SUPPLIER"
        Me.SUPPLIER.ReadOnly = True
        '
        'RETURN_DATE
        '
        DataGridViewCellStyle2.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.RETURN_DATE.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.RETURN_DATE, "RETURN_DATE")
        Me.RETURN_DATE.Name = "RETURN_DATE"
        Me.RETURN_DATE.ReadOnly = True
        '
        'dgvBatch
        '
        resources.ApplyResources(Me.dgvBatch, "dgvBatch")
        Me.dgvBatch.Name = "dgvBatch"
        Me.dgvBatch.ReadOnly = True
        '
        'QUANTITY
        '
        resources.ApplyResources(Me.QUANTITY, "QUANTITY")
        Me.QUANTITY.Name = "QUANTITY"
        Me.QUANTITY.ReadOnly = True
        '
        'ITEM_PRICE
        '
        resources.ApplyResources(Me.ITEM_PRICE, "ITEM_PRICE")
        Me.ITEM_PRICE.Name = "ITEM_PRICE"
        Me.ITEM_PRICE.ReadOnly = True
        '
        'ORDER_REF_NUMBER
        '
        resources.ApplyResources(Me.ORDER_REF_NUMBER, "ORDER_REF_NUMBER")
        Me.ORDER_REF_NUMBER.Name = "ORDER_REF_NUMBER"
        Me.ORDER_REF_NUMBER.ReadOnly = True
        '
        'RETURN_BY
        '
        resources.ApplyResources(Me.RETURN_BY, "RETURN_BY")
        Me.RETURN_BY.Name = "RETURN_BY"
        Me.RETURN_BY.ReadOnly = True
        '
        'REMARKS
        '
        resources.ApplyResources(Me.REMARKS, "REMARKS")
        Me.REMARKS.Name = "REMARKS"
        Me.REMARKS.ReadOnly = True
        '
        'ENTRY_BY
        '
        resources.ApplyResources(Me.ENTRY_BY, "ENTRY_BY")
        Me.ENTRY_BY.Name = "ENTRY_BY"
        Me.ENTRY_BY.ReadOnly = True
        '
        'ENTRY_ON
        '
        DataGridViewCellStyle3.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.ENTRY_ON.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.ENTRY_ON, "ENTRY_ON")
        Me.ENTRY_ON.Name = "ENTRY_ON"
        Me.ENTRY_ON.ReadOnly = True
        '
        'CostPrice
        '
        resources.ApplyResources(Me.CostPrice, "CostPrice")
        Me.CostPrice.Name = "CostPrice"
        Me.CostPrice.ReadOnly = True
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
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.Name = "Label16"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label11.Name = "Label11"
        '
        'LabelCode
        '
        resources.ApplyResources(Me.LabelCode, "LabelCode")
        Me.LabelCode.Name = "LabelCode"
        '
        'txtProductCode
        '
        Me.txtProductCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtProductCode, "txtProductCode")
        Me.txtProductCode.Name = "txtProductCode"
        '
        'CheckBoxShowCompany
        '
        resources.ApplyResources(Me.CheckBoxShowCompany, "CheckBoxShowCompany")
        Me.CheckBoxShowCompany.Name = "CheckBoxShowCompany"
        Me.CheckBoxShowCompany.UseVisualStyleBackColor = True
        '
        'ComboBoxSupplierName
        '
        resources.ApplyResources(Me.ComboBoxSupplierName, "ComboBoxSupplierName")
        Me.ComboBoxSupplierName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSupplierName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSupplierName.FormattingEnabled = True
        Me.ComboBoxSupplierName.Name = "ComboBoxSupplierName"
        Me.ComboBoxSupplierName.Sorted = True
        '
        'LabelInvoiceNo
        '
        resources.ApplyResources(Me.LabelInvoiceNo, "LabelInvoiceNo")
        Me.LabelInvoiceNo.Name = "LabelInvoiceNo"
        '
        'TextBoxSearchInvoiceNo
        '
        Me.TextBoxSearchInvoiceNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxSearchInvoiceNo, "TextBoxSearchInvoiceNo")
        Me.TextBoxSearchInvoiceNo.Name = "TextBoxSearchInvoiceNo"
        '
        'ButtonShowReceive
        '
        resources.ApplyResources(Me.ButtonShowReceive, "ButtonShowReceive")
        Me.ButtonShowReceive.Name = "ButtonShowReceive"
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
        'DateTimePickerReturnDate
        '
        Me.DateTimePickerReturnDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.DateTimePickerReturnDate, "DateTimePickerReturnDate")
        Me.DateTimePickerReturnDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerReturnDate.Name = "DateTimePickerReturnDate"
        '
        'TextBoxCostAmount
        '
        resources.ApplyResources(Me.TextBoxCostAmount, "TextBoxCostAmount")
        Me.TextBoxCostAmount.Name = "TextBoxCostAmount"
        '
        'DateTimePickerExpireDate
        '
        Me.DateTimePickerExpireDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.DateTimePickerExpireDate, "DateTimePickerExpireDate")
        Me.DateTimePickerExpireDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerExpireDate.Name = "DateTimePickerExpireDate"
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
        'LabelDiscount
        '
        resources.ApplyResources(Me.LabelDiscount, "LabelDiscount")
        Me.LabelDiscount.Name = "LabelDiscount"
        '
        'TextBoxVAT
        '
        Me.TextBoxVAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxVAT, "TextBoxVAT")
        Me.TextBoxVAT.Name = "TextBoxVAT"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TextBoxSalePrice
        '
        Me.TextBoxSalePrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxSalePrice, "TextBoxSalePrice")
        Me.TextBoxSalePrice.Name = "TextBoxSalePrice"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RETURN_SUPPLIER_NAME, Me.RETURN_INVOICE_NUMBER, Me.Batch, Me.RETURN_SUPPLIER, Me.RETURN_PRODUCT_NAME, Me.Return_CostAmount, Me.RETURN_VAT, Me.RETURN_UNIT_PRICE, Me.RETURN_RECEIVED_QUANTITY, Me.RETURN_QUANTITY, Me.ReceiveAmount, Me.ReceiveAmountCash, Me.RETURN_REMARKS, Me.RETURN_ORDER_REF_NUMBER, Me.RETURN_ITEM_CODE, Me.Return_ExpireDate, Me.RETURN_RETURN_DATE, Me.RETURN_RETURN_BY, Me.RETURN_RECEIVED_DATE})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView2.Name = "DataGridView2"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        '
        'RETURN_SUPPLIER_NAME
        '
        DataGridViewCellStyle5.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.RETURN_SUPPLIER_NAME.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.RETURN_SUPPLIER_NAME, "RETURN_SUPPLIER_NAME")
        Me.RETURN_SUPPLIER_NAME.Name = "RETURN_SUPPLIER_NAME"
        Me.RETURN_SUPPLIER_NAME.ReadOnly = True
        '
        'RETURN_INVOICE_NUMBER
        '
        resources.ApplyResources(Me.RETURN_INVOICE_NUMBER, "RETURN_INVOICE_NUMBER")
        Me.RETURN_INVOICE_NUMBER.Name = "RETURN_INVOICE_NUMBER"
        Me.RETURN_INVOICE_NUMBER.ReadOnly = True
        '
        'Batch
        '
        resources.ApplyResources(Me.Batch, "Batch")
        Me.Batch.Name = "Batch"
        Me.Batch.ReadOnly = True
        '
        'RETURN_SUPPLIER
        '
        resources.ApplyResources(Me.RETURN_SUPPLIER, "RETURN_SUPPLIER")
        Me.RETURN_SUPPLIER.Name = "RETURN_SUPPLIER"
        '
        'RETURN_PRODUCT_NAME
        '
        resources.ApplyResources(Me.RETURN_PRODUCT_NAME, "RETURN_PRODUCT_NAME")
        Me.RETURN_PRODUCT_NAME.Name = "RETURN_PRODUCT_NAME"
        Me.RETURN_PRODUCT_NAME.ReadOnly = True
        '
        'Return_CostAmount
        '
        resources.ApplyResources(Me.Return_CostAmount, "Return_CostAmount")
        Me.Return_CostAmount.Name = "Return_CostAmount"
        '
        'RETURN_VAT
        '
        resources.ApplyResources(Me.RETURN_VAT, "RETURN_VAT")
        Me.RETURN_VAT.Name = "RETURN_VAT"
        '
        'RETURN_UNIT_PRICE
        '
        resources.ApplyResources(Me.RETURN_UNIT_PRICE, "RETURN_UNIT_PRICE")
        Me.RETURN_UNIT_PRICE.Name = "RETURN_UNIT_PRICE"
        Me.RETURN_UNIT_PRICE.ReadOnly = True
        '
        'RETURN_RECEIVED_QUANTITY
        '
        resources.ApplyResources(Me.RETURN_RECEIVED_QUANTITY, "RETURN_RECEIVED_QUANTITY")
        Me.RETURN_RECEIVED_QUANTITY.Name = "RETURN_RECEIVED_QUANTITY"
        '
        'RETURN_QUANTITY
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RETURN_QUANTITY.DefaultCellStyle = DataGridViewCellStyle22
        resources.ApplyResources(Me.RETURN_QUANTITY, "RETURN_QUANTITY")
        Me.RETURN_QUANTITY.Name = "RETURN_QUANTITY"
        '
        'ReceiveAmount
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReceiveAmount.DefaultCellStyle = DataGridViewCellStyle23
        resources.ApplyResources(Me.ReceiveAmount, "ReceiveAmount")
        Me.ReceiveAmount.Name = "ReceiveAmount"
        '
        'ReceiveAmountCash
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ReceiveAmountCash.DefaultCellStyle = DataGridViewCellStyle24
        resources.ApplyResources(Me.ReceiveAmountCash, "ReceiveAmountCash")
        Me.ReceiveAmountCash.Name = "ReceiveAmountCash"
        '
        'RETURN_REMARKS
        '
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RETURN_REMARKS.DefaultCellStyle = DataGridViewCellStyle25
        resources.ApplyResources(Me.RETURN_REMARKS, "RETURN_REMARKS")
        Me.RETURN_REMARKS.Name = "RETURN_REMARKS"
        '
        'RETURN_ORDER_REF_NUMBER
        '
        resources.ApplyResources(Me.RETURN_ORDER_REF_NUMBER, "RETURN_ORDER_REF_NUMBER")
        Me.RETURN_ORDER_REF_NUMBER.Name = "RETURN_ORDER_REF_NUMBER"
        '
        'RETURN_ITEM_CODE
        '
        resources.ApplyResources(Me.RETURN_ITEM_CODE, "RETURN_ITEM_CODE")
        Me.RETURN_ITEM_CODE.Name = "RETURN_ITEM_CODE"
        Me.RETURN_ITEM_CODE.ReadOnly = True
        '
        'Return_ExpireDate
        '
        resources.ApplyResources(Me.Return_ExpireDate, "Return_ExpireDate")
        Me.Return_ExpireDate.Name = "Return_ExpireDate"
        '
        'RETURN_RETURN_DATE
        '
        resources.ApplyResources(Me.RETURN_RETURN_DATE, "RETURN_RETURN_DATE")
        Me.RETURN_RETURN_DATE.Name = "RETURN_RETURN_DATE"
        '
        'RETURN_RETURN_BY
        '
        resources.ApplyResources(Me.RETURN_RETURN_BY, "RETURN_RETURN_BY")
        Me.RETURN_RETURN_BY.Name = "RETURN_RETURN_BY"
        '
        'RETURN_RECEIVED_DATE
        '
        resources.ApplyResources(Me.RETURN_RECEIVED_DATE, "RETURN_RECEIVED_DATE")
        Me.RETURN_RECEIVED_DATE.Name = "RETURN_RECEIVED_DATE"
        Me.RETURN_RECEIVED_DATE.ReadOnly = True
        Me.RETURN_RECEIVED_DATE.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TextBoxSupplier
        '
        Me.TextBoxSupplier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxSupplier, "TextBoxSupplier")
        Me.TextBoxSupplier.Name = "TextBoxSupplier"
        '
        'TextBoxTotalAmountCash
        '
        resources.ApplyResources(Me.TextBoxTotalAmountCash, "TextBoxTotalAmountCash")
        Me.TextBoxTotalAmountCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalAmountCash.Name = "TextBoxTotalAmountCash"
        '
        'TextBoxReceiveAmountCash
        '
        resources.ApplyResources(Me.TextBoxReceiveAmountCash, "TextBoxReceiveAmountCash")
        Me.TextBoxReceiveAmountCash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiveAmountCash.Name = "TextBoxReceiveAmountCash"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TextBoxTotalAmount
        '
        resources.ApplyResources(Me.TextBoxTotalAmount, "TextBoxTotalAmount")
        Me.TextBoxTotalAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        '
        'LabelAdjustAmount
        '
        resources.ApplyResources(Me.LabelAdjustAmount, "LabelAdjustAmount")
        Me.LabelAdjustAmount.Name = "LabelAdjustAmount"
        '
        'TextBoxReceiveAmount
        '
        resources.ApplyResources(Me.TextBoxReceiveAmount, "TextBoxReceiveAmount")
        Me.TextBoxReceiveAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceiveAmount.Name = "TextBoxReceiveAmount"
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
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'TextBoxReturnBy
        '
        Me.TextBoxReturnBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxReturnBy, "TextBoxReturnBy")
        Me.TextBoxReturnBy.Name = "TextBoxReturnBy"
        '
        'DateTimePickerChallanDate
        '
        resources.ApplyResources(Me.DateTimePickerChallanDate, "DateTimePickerChallanDate")
        Me.DateTimePickerChallanDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerChallanDate.Name = "DateTimePickerChallanDate"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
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
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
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
        resources.ApplyResources(Me.DataGridViewTextBoxColumn9, "DataGridViewTextBoxColumn9")
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn10, "DataGridViewTextBoxColumn10")
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle7.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.DataGridViewTextBoxColumn11, "DataGridViewTextBoxColumn11")
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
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
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.DataGridViewTextBoxColumn14, "DataGridViewTextBoxColumn14")
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn15
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn15, "DataGridViewTextBoxColumn15")
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn16, "DataGridViewTextBoxColumn16")
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.DataGridViewTextBoxColumn17, "DataGridViewTextBoxColumn17")
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn18
        '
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
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn23, "DataGridViewTextBoxColumn23")
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle10.Format = "dd/MM/yyyy"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle10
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
        DataGridViewCellStyle11.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle11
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
        resources.ApplyResources(Me.DataGridViewTextBoxColumn28, "DataGridViewTextBoxColumn28")
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn29, "DataGridViewTextBoxColumn29")
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn30, "DataGridViewTextBoxColumn30")
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn31, "DataGridViewTextBoxColumn31")
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn32, "DataGridViewTextBoxColumn32")
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn33, "DataGridViewTextBoxColumn33")
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.DataGridViewTextBoxColumn34, "DataGridViewTextBoxColumn34")
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.DataGridViewTextBoxColumn35, "DataGridViewTextBoxColumn35")
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle15
        resources.ApplyResources(Me.DataGridViewTextBoxColumn36, "DataGridViewTextBoxColumn36")
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle16
        resources.ApplyResources(Me.DataGridViewTextBoxColumn37, "DataGridViewTextBoxColumn37")
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        '
        'DataGridViewTextBoxColumn38
        '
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
        resources.ApplyResources(Me.DataGridViewTextBoxColumn40, "DataGridViewTextBoxColumn40")
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'CalendarColumn1
        '
        resources.ApplyResources(Me.CalendarColumn1, "CalendarColumn1")
        Me.CalendarColumn1.Name = "CalendarColumn1"
        '
        'DataGridViewTextBoxColumn41
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn41, "DataGridViewTextBoxColumn41")
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'CalendarColumn2
        '
        resources.ApplyResources(Me.CalendarColumn2, "CalendarColumn2")
        Me.CalendarColumn2.Name = "CalendarColumn2"
        Me.CalendarColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn42
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn42, "DataGridViewTextBoxColumn42")
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn43, "DataGridViewTextBoxColumn43")
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        '
        'DataGridViewTextBoxColumn44
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn44, "DataGridViewTextBoxColumn44")
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn45, "DataGridViewTextBoxColumn45")
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn46, "DataGridViewTextBoxColumn46")
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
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
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn49, "DataGridViewTextBoxColumn49")
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        '
        'DataGridViewTextBoxColumn50
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn50, "DataGridViewTextBoxColumn50")
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn51
        '
        resources.ApplyResources(Me.DataGridViewTextBoxColumn51, "DataGridViewTextBoxColumn51")
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'TextBoxReceivedDate
        '
        Me.TextBoxReceivedDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxReceivedDate, "TextBoxReceivedDate")
        Me.TextBoxReceivedDate.Name = "TextBoxReceivedDate"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'TextBoxBatch
        '
        Me.TextBoxBatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxBatch, "TextBoxBatch")
        Me.TextBoxBatch.Name = "TextBoxBatch"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'ButtonStock
        '
        resources.ApplyResources(Me.ButtonStock, "ButtonStock")
        Me.ButtonStock.Name = "ButtonStock"
        Me.ButtonStock.UseVisualStyleBackColor = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TextBoxItem
        '
        Me.TextBoxItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.TextBoxItem, "TextBoxItem")
        Me.TextBoxItem.Name = "TextBoxItem"
        '
        'StockOutProductPartyReturn
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxItem)
        Me.Controls.Add(Me.ButtonStock)
        Me.Controls.Add(Me.TextBoxBatch)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxReceivedDate)
        Me.Controls.Add(Me.DateTimePickerChallanDate)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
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
        Me.Controls.Add(Me.DateTimePickerSaleTimeTo)
        Me.Controls.Add(Me.DateTimePickerSaleTimeFrom)
        Me.Controls.Add(Me.DateTimePickerSaleDateTo)
        Me.Controls.Add(Me.LabelSaleDateTo)
        Me.Controls.Add(Me.DateTimePickerSaleDateFrom)
        Me.Controls.Add(Me.LabelSaleDateFrom)
        Me.Controls.Add(Me.ComboBoxSupplierName)
        Me.Controls.Add(Me.CheckBoxShowCompany)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DataGridViewMaterialReceive)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LabelCode)
        Me.Controls.Add(Me.txtProductCode)
        Me.Controls.Add(Me.TextBoxInvNo)
        Me.Controls.Add(Me.ButtonPrintBill)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DateTimePickerTimeTo)
        Me.Controls.Add(Me.DateTimePickerTimeFrom)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.LabelOrderRef)
        Me.Controls.Add(Me.TextBoxOrderRefNo)
        Me.Controls.Add(Me.LabelQuantity)
        Me.Controls.Add(Me.TextBoxQuantity)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "StockOutProductPartyReturn"
        Me.Opacity = 0.2R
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
