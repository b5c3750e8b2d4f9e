Partial Class StockInProductTransferDepartment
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
        Me.ExpireDate = New AlnoLia.CalendarColumn()
        Me.RECEIVED_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequisitionNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVE_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TRANSFER_FROM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHALLAN_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVATP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonStock = New System.Windows.Forms.Button()
        Me.TextBoxTotalSalesPrice = New System.Windows.Forms.TextBox()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.ButtonImportData = New System.Windows.Forms.Button()
        Me.TextBoxREF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxReceivingBranch = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelRemoveItem = New System.Windows.Forms.Label()
        Me.ComboBoxDepartment = New System.Windows.Forms.ComboBox()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        Me.ButtonPrintBill = New System.Windows.Forms.Button()
        Me.LabelChallanNo = New System.Windows.Forms.Label()
        Me.TextBoxChallanNo = New System.Windows.Forms.TextBox()
        Me.LabelTransferTo = New System.Windows.Forms.Label()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewRequisition = New System.Windows.Forms.DataGridView()
        Me.RequisitionNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransferFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TRANSFER_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Transfer_By = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonRefreshRequisition = New System.Windows.Forms.Button()
        Me.CheckBoxAutoVatP = New System.Windows.Forms.CheckBox()
        Me.CheckBoxIncludeDefaultVAT = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoBatch = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRounding = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxTotalCostPrice = New System.Windows.Forms.TextBox()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.DataGridViewMaterialReceive = New System.Windows.Forms.DataGridView()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.CheckBoxRequisitionNo = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxRequisitionNo = New System.Windows.Forms.TextBox()
        Me.LabelTransferBy = New System.Windows.Forms.Label()
        Me.TextBoxReceivedBy = New System.Windows.Forms.TextBox()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.DateTimePickerReceiveTime = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerReceiveDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelDeliveryOn = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.DataGridViewRequisition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ExpireDate
        '
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.ExpireDate.MinimumWidth = 6
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpireDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ExpireDate.Width = 80
        '
        'RECEIVED_BY
        '
        Me.RECEIVED_BY.HeaderText = "Received By"
        Me.RECEIVED_BY.MinimumWidth = 6
        Me.RECEIVED_BY.Name = "RECEIVED_BY"
        Me.RECEIVED_BY.ReadOnly = True
        Me.RECEIVED_BY.Width = 125
        '
        'REF_NUMBER
        '
        Me.REF_NUMBER.HeaderText = "Ref. No."
        Me.REF_NUMBER.MinimumWidth = 6
        Me.REF_NUMBER.Name = "REF_NUMBER"
        Me.REF_NUMBER.ReadOnly = True
        Me.REF_NUMBER.Width = 125
        '
        'RequisitionNo
        '
        Me.RequisitionNo.HeaderText = "Requisition No"
        Me.RequisitionNo.Name = "RequisitionNo"
        Me.RequisitionNo.ReadOnly = True
        '
        'RECEIVE_DATE
        '
        DataGridViewCellStyle1.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.RECEIVE_DATE.DefaultCellStyle = DataGridViewCellStyle1
        Me.RECEIVE_DATE.HeaderText = "Receive Date"
        Me.RECEIVE_DATE.MinimumWidth = 6
        Me.RECEIVE_DATE.Name = "RECEIVE_DATE"
        Me.RECEIVE_DATE.ReadOnly = True
        Me.RECEIVE_DATE.Width = 125
        '
        'TRANSFER_FROM
        '
        Me.TRANSFER_FROM.HeaderText = "Transfer From"
        Me.TRANSFER_FROM.MinimumWidth = 6
        Me.TRANSFER_FROM.Name = "TRANSFER_FROM"
        Me.TRANSFER_FROM.ReadOnly = True
        Me.TRANSFER_FROM.Width = 125
        '
        'CHALLAN_NUMBER
        '
        Me.CHALLAN_NUMBER.HeaderText = "Challan No"
        Me.CHALLAN_NUMBER.MinimumWidth = 6
        Me.CHALLAN_NUMBER.Name = "CHALLAN_NUMBER"
        Me.CHALLAN_NUMBER.ReadOnly = True
        Me.CHALLAN_NUMBER.Width = 125
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(597, 528)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 16)
        Me.Label3.TabIndex = 870
        Me.Label3.Text = "Sales Price"
        '
        'REMARKS
        '
        Me.REMARKS.HeaderText = "Remarks"
        Me.REMARKS.MinimumWidth = 6
        Me.REMARKS.Name = "REMARKS"
        Me.REMARKS.ReadOnly = True
        Me.REMARKS.Width = 125
        '
        'TotalPrice
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.NullValue = Nothing
        Me.TotalPrice.DefaultCellStyle = DataGridViewCellStyle2
        Me.TotalPrice.HeaderText = "Total (T.P.)"
        Me.TotalPrice.MinimumWidth = 6
        Me.TotalPrice.Name = "TotalPrice"
        Me.TotalPrice.ReadOnly = True
        Me.TotalPrice.Visible = False
        Me.TotalPrice.Width = 80
        '
        'UnitVAT
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UnitVAT.DefaultCellStyle = DataGridViewCellStyle3
        Me.UnitVAT.HeaderText = "VAT /GST"
        Me.UnitVAT.MinimumWidth = 6
        Me.UnitVAT.Name = "UnitVAT"
        Me.UnitVAT.Visible = False
        Me.UnitVAT.Width = 60
        '
        'UnitVATP
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitVATP.DefaultCellStyle = DataGridViewCellStyle4
        Me.UnitVATP.HeaderText = "Unit VAT /GST%"
        Me.UnitVATP.MinimumWidth = 6
        Me.UnitVATP.Name = "UnitVATP"
        Me.UnitVATP.ReadOnly = True
        Me.UnitVATP.Visible = False
        Me.UnitVATP.Width = 75
        '
        'UnitSalePrice
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitSalePrice.DefaultCellStyle = DataGridViewCellStyle5
        Me.UnitSalePrice.HeaderText = "Unit (S.P.)"
        Me.UnitSalePrice.MinimumWidth = 6
        Me.UnitSalePrice.Name = "UnitSalePrice"
        Me.UnitSalePrice.ReadOnly = True
        Me.UnitSalePrice.Width = 80
        '
        'TotalCostPrice
        '
        Me.TotalCostPrice.HeaderText = "Total Cost"
        Me.TotalCostPrice.MinimumWidth = 6
        Me.TotalCostPrice.Name = "TotalCostPrice"
        Me.TotalCostPrice.Width = 80
        '
        'UnitPrice
        '
        DataGridViewCellStyle6.NullValue = Nothing
        Me.UnitPrice.DefaultCellStyle = DataGridViewCellStyle6
        Me.UnitPrice.HeaderText = "Unit (T.P.)"
        Me.UnitPrice.MinimumWidth = 6
        Me.UnitPrice.Name = "UnitPrice"
        Me.UnitPrice.Width = 70
        '
        'Stock
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Stock.DefaultCellStyle = DataGridViewCellStyle7
        Me.Stock.HeaderText = "Stock"
        Me.Stock.MinimumWidth = 6
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        Me.Stock.Width = 60
        '
        'Qty
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle8
        Me.Qty.HeaderText = "Qty"
        Me.Qty.MinimumWidth = 6
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 60
        '
        'TotalSalePrice
        '
        Me.TotalSalePrice.HeaderText = "Total (S.P.)"
        Me.TotalSalePrice.MinimumWidth = 6
        Me.TotalSalePrice.Name = "TotalSalePrice"
        Me.TotalSalePrice.Visible = False
        Me.TotalSalePrice.Width = 80
        '
        'Batch
        '
        Me.Batch.HeaderText = "Batch /Lot"
        Me.Batch.MinimumWidth = 6
        Me.Batch.Name = "Batch"
        Me.Batch.Width = 50
        '
        'ENTRY_BY
        '
        Me.ENTRY_BY.HeaderText = "Entry By"
        Me.ENTRY_BY.MinimumWidth = 6
        Me.ENTRY_BY.Name = "ENTRY_BY"
        Me.ENTRY_BY.ReadOnly = True
        Me.ENTRY_BY.Width = 125
        '
        'ButtonStock
        '
        Me.ButtonStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ButtonStock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonStock.Location = New System.Drawing.Point(300, 108)
        Me.ButtonStock.Name = "ButtonStock"
        Me.ButtonStock.Size = New System.Drawing.Size(48, 26)
        Me.ButtonStock.TabIndex = 871
        Me.ButtonStock.Text = "Stock"
        Me.ButtonStock.UseVisualStyleBackColor = False
        '
        'TextBoxTotalSalesPrice
        '
        Me.TextBoxTotalSalesPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalSalesPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalSalesPrice.Enabled = False
        Me.TextBoxTotalSalesPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxTotalSalesPrice.Location = New System.Drawing.Point(676, 525)
        Me.TextBoxTotalSalesPrice.MaxLength = 100
        Me.TextBoxTotalSalesPrice.Name = "TextBoxTotalSalesPrice"
        Me.TextBoxTotalSalesPrice.Size = New System.Drawing.Size(95, 22)
        Me.TextBoxTotalSalesPrice.TabIndex = 869
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(133, 114)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 868
        Me.LabelItem.Text = "Item Code:"
        '
        'TextBoxItemCode
        '
        Me.TextBoxItemCode.AcceptsReturn = True
        Me.TextBoxItemCode.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemCode.Location = New System.Drawing.Point(215, 109)
        Me.TextBoxItemCode.MaxLength = 100
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.TextBoxItemCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCode.Size = New System.Drawing.Size(83, 24)
        Me.TextBoxItemCode.TabIndex = 867
        Me.TextBoxItemCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonImportData
        '
        Me.ButtonImportData.Enabled = False
        Me.ButtonImportData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonImportData.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonImportData.Location = New System.Drawing.Point(16, 79)
        Me.ButtonImportData.Name = "ButtonImportData"
        Me.ButtonImportData.Size = New System.Drawing.Size(107, 24)
        Me.ButtonImportData.TabIndex = 866
        Me.ButtonImportData.Text = "&Import Data"
        Me.ButtonImportData.Visible = False
        '
        'TextBoxREF_NUMBER
        '
        Me.TextBoxREF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxREF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxREF_NUMBER.Location = New System.Drawing.Point(447, 37)
        Me.TextBoxREF_NUMBER.MaxLength = 100
        Me.TextBoxREF_NUMBER.Name = "TextBoxREF_NUMBER"
        Me.TextBoxREF_NUMBER.Size = New System.Drawing.Size(156, 22)
        Me.TextBoxREF_NUMBER.TabIndex = 865
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(339, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 16)
        Me.Label2.TabIndex = 864
        Me.Label2.Text = "Reference No."
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn10.HeaderText = "PRODUCT_CODE"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'ENTRY_ON
        '
        DataGridViewCellStyle10.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.ENTRY_ON.DefaultCellStyle = DataGridViewCellStyle10
        Me.ENTRY_ON.HeaderText = "Entry On"
        Me.ENTRY_ON.MinimumWidth = 6
        Me.ENTRY_ON.Name = "ENTRY_ON"
        Me.ENTRY_ON.ReadOnly = True
        Me.ENTRY_ON.Width = 125
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "SIZE"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "SUPPLIER"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 125
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "GROUP"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "GROUP"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle11.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn3.HeaderText = "COST"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "NAME"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "CODE"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'SalesPrice
        '
        Me.SalesPrice.HeaderText = "Sales Price"
        Me.SalesPrice.Name = "SalesPrice"
        Me.SalesPrice.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle12.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn8.HeaderText = "COLOR"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'CostPrice
        '
        Me.CostPrice.HeaderText = "Total Cost Price"
        Me.CostPrice.MinimumWidth = 6
        Me.CostPrice.Name = "CostPrice"
        Me.CostPrice.ReadOnly = True
        Me.CostPrice.Width = 125
        '
        'ComboBoxReceivingBranch
        '
        Me.ComboBoxReceivingBranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxReceivingBranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxReceivingBranch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReceivingBranch.FormattingEnabled = True
        Me.ComboBoxReceivingBranch.Location = New System.Drawing.Point(505, 7)
        Me.ComboBoxReceivingBranch.Name = "ComboBoxReceivingBranch"
        Me.ComboBoxReceivingBranch.Size = New System.Drawing.Size(181, 21)
        Me.ComboBoxReceivingBranch.Sorted = True
        Me.ComboBoxReceivingBranch.TabIndex = 863
        Me.ComboBoxReceivingBranch.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "QUANTITY"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 125
        '
        'LabelRemoveItem
        '
        Me.LabelRemoveItem.AutoSize = True
        Me.LabelRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRemoveItem.Location = New System.Drawing.Point(13, 116)
        Me.LabelRemoveItem.Name = "LabelRemoveItem"
        Me.LabelRemoveItem.Size = New System.Drawing.Size(81, 13)
        Me.LabelRemoveItem.TabIndex = 862
        Me.LabelRemoveItem.Text = "Remove Item"
        '
        'ComboBoxDepartment
        '
        Me.ComboBoxDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDepartment.FormattingEnabled = True
        Me.ComboBoxDepartment.Location = New System.Drawing.Point(113, 7)
        Me.ComboBoxDepartment.Name = "ComboBoxDepartment"
        Me.ComboBoxDepartment.Size = New System.Drawing.Size(264, 21)
        Me.ComboBoxDepartment.Sorted = True
        Me.ComboBoxDepartment.TabIndex = 859
        '
        'LabelSupplier
        '
        Me.LabelSupplier.AutoSize = True
        Me.LabelSupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSupplier.Location = New System.Drawing.Point(13, 9)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.Size = New System.Drawing.Size(78, 16)
        Me.LabelSupplier.TabIndex = 860
        Me.LabelSupplier.Text = "Department"
        '
        'ButtonPrintBill
        '
        Me.ButtonPrintBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonPrintBill.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPrintBill.Location = New System.Drawing.Point(1003, 571)
        Me.ButtonPrintBill.Name = "ButtonPrintBill"
        Me.ButtonPrintBill.Size = New System.Drawing.Size(114, 24)
        Me.ButtonPrintBill.TabIndex = 845
        Me.ButtonPrintBill.Text = "&Print Challan"
        '
        'LabelChallanNo
        '
        Me.LabelChallanNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelChallanNo.AutoSize = True
        Me.LabelChallanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelChallanNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelChallanNo.Location = New System.Drawing.Point(778, 575)
        Me.LabelChallanNo.Name = "LabelChallanNo"
        Me.LabelChallanNo.Size = New System.Drawing.Size(74, 16)
        Me.LabelChallanNo.TabIndex = 844
        Me.LabelChallanNo.Text = "Challan No"
        '
        'TextBoxChallanNo
        '
        Me.TextBoxChallanNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxChallanNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChallanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxChallanNo.Location = New System.Drawing.Point(859, 572)
        Me.TextBoxChallanNo.MaxLength = 100
        Me.TextBoxChallanNo.Name = "TextBoxChallanNo"
        Me.TextBoxChallanNo.Size = New System.Drawing.Size(111, 22)
        Me.TextBoxChallanNo.TabIndex = 843
        '
        'LabelTransferTo
        '
        Me.LabelTransferTo.AutoSize = True
        Me.LabelTransferTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelTransferTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTransferTo.Location = New System.Drawing.Point(389, 9)
        Me.LabelTransferTo.Name = "LabelTransferTo"
        Me.LabelTransferTo.Size = New System.Drawing.Size(114, 16)
        Me.LabelTransferTo.TabIndex = 842
        Me.LabelTransferTo.Text = "Receiving Branch"
        Me.LabelTransferTo.Visible = False
        '
        'ButtonShow
        '
        Me.ButtonShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(1049, 29)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(72, 24)
        Me.ButtonShow.TabIndex = 841
        Me.ButtonShow.Text = "&Show"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(849, 31)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(89, 22)
        Me.DTPTo.TabIndex = 840
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(849, 5)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(89, 22)
        Me.DTPFrom.TabIndex = 838
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle13.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn20.HeaderText = "ENTRY_ON"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 125
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "REMARKS"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 125
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn17.HeaderText = "RETURN_BY"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 125
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn16.HeaderText = "ORDER_REF_NUMBER"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 125
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn15.HeaderText = "PRICE"
        Me.DataGridViewTextBoxColumn15.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 125
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Expire Date"
        Me.CalendarColumn1.MinimumWidth = 6
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 70
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateTo.Location = New System.Drawing.Point(778, 33)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(57, 16)
        Me.LabelDateTo.TabIndex = 839
        Me.LabelDateTo.Text = "Date To"
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle17.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn13.HeaderText = "RETURN_DATE"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 125
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cost Price"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Width = 125
        '
        'DataGridViewRequisition
        '
        Me.DataGridViewRequisition.AllowUserToAddRows = False
        Me.DataGridViewRequisition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewRequisition.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewRequisition.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RequisitionNumber, Me.TransferFrom, Me.TRANSFER_DATE, Me.Transfer_By})
        Me.DataGridViewRequisition.Location = New System.Drawing.Point(776, 95)
        Me.DataGridViewRequisition.Name = "DataGridViewRequisition"
        Me.DataGridViewRequisition.ReadOnly = True
        Me.DataGridViewRequisition.RowHeadersWidth = 51
        Me.DataGridViewRequisition.Size = New System.Drawing.Size(350, 50)
        Me.DataGridViewRequisition.TabIndex = 857
        Me.DataGridViewRequisition.Visible = False
        '
        'RequisitionNumber
        '
        Me.RequisitionNumber.HeaderText = "Requisition No"
        Me.RequisitionNumber.MinimumWidth = 6
        Me.RequisitionNumber.Name = "RequisitionNumber"
        Me.RequisitionNumber.ReadOnly = True
        Me.RequisitionNumber.Width = 125
        '
        'TransferFrom
        '
        Me.TransferFrom.HeaderText = "Transfer From"
        Me.TransferFrom.MinimumWidth = 6
        Me.TransferFrom.Name = "TransferFrom"
        Me.TransferFrom.ReadOnly = True
        '
        'TRANSFER_DATE
        '
        Me.TRANSFER_DATE.HeaderText = "Date"
        Me.TRANSFER_DATE.MinimumWidth = 6
        Me.TRANSFER_DATE.Name = "TRANSFER_DATE"
        Me.TRANSFER_DATE.ReadOnly = True
        Me.TRANSFER_DATE.Width = 80
        '
        'Transfer_By
        '
        Me.Transfer_By.HeaderText = "Transfer By"
        Me.Transfer_By.MinimumWidth = 6
        Me.Transfer_By.Name = "Transfer_By"
        Me.Transfer_By.ReadOnly = True
        Me.Transfer_By.Width = 125
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Prepared By"
        Me.DataGridViewTextBoxColumn27.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 125
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn26.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'ButtonRefreshRequisition
        '
        Me.ButtonRefreshRequisition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonRefreshRequisition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRefreshRequisition.Location = New System.Drawing.Point(686, 35)
        Me.ButtonRefreshRequisition.Name = "ButtonRefreshRequisition"
        Me.ButtonRefreshRequisition.Size = New System.Drawing.Size(84, 57)
        Me.ButtonRefreshRequisition.TabIndex = 858
        Me.ButtonRefreshRequisition.Text = "Refresh Waiting List"
        Me.ButtonRefreshRequisition.Visible = False
        '
        'CheckBoxAutoVatP
        '
        Me.CheckBoxAutoVatP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoVatP.AutoSize = True
        Me.CheckBoxAutoVatP.Location = New System.Drawing.Point(523, 115)
        Me.CheckBoxAutoVatP.Name = "CheckBoxAutoVatP"
        Me.CheckBoxAutoVatP.Size = New System.Drawing.Size(113, 17)
        Me.CheckBoxAutoVatP.TabIndex = 856
        Me.CheckBoxAutoVatP.Text = "Auto VAT/GST(%)"
        Me.CheckBoxAutoVatP.UseVisualStyleBackColor = True
        Me.CheckBoxAutoVatP.Visible = False
        '
        'CheckBoxIncludeDefaultVAT
        '
        Me.CheckBoxIncludeDefaultVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIncludeDefaultVAT.AutoSize = True
        Me.CheckBoxIncludeDefaultVAT.Location = New System.Drawing.Point(356, 115)
        Me.CheckBoxIncludeDefaultVAT.Name = "CheckBoxIncludeDefaultVAT"
        Me.CheckBoxIncludeDefaultVAT.Size = New System.Drawing.Size(164, 17)
        Me.CheckBoxIncludeDefaultVAT.TabIndex = 855
        Me.CheckBoxIncludeDefaultVAT.Text = "Include VAT/GST from setup"
        Me.CheckBoxIncludeDefaultVAT.UseVisualStyleBackColor = True
        Me.CheckBoxIncludeDefaultVAT.Visible = False
        '
        'CheckBoxAutoBatch
        '
        Me.CheckBoxAutoBatch.AutoSize = True
        Me.CheckBoxAutoBatch.Location = New System.Drawing.Point(129, 81)
        Me.CheckBoxAutoBatch.Name = "CheckBoxAutoBatch"
        Me.CheckBoxAutoBatch.Size = New System.Drawing.Size(79, 17)
        Me.CheckBoxAutoBatch.TabIndex = 854
        Me.CheckBoxAutoBatch.Text = "Auto Batch"
        Me.CheckBoxAutoBatch.UseVisualStyleBackColor = True
        Me.CheckBoxAutoBatch.Visible = False
        '
        'CheckBoxRounding
        '
        Me.CheckBoxRounding.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRounding.AutoSize = True
        Me.CheckBoxRounding.Checked = True
        Me.CheckBoxRounding.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxRounding.Location = New System.Drawing.Point(698, 115)
        Me.CheckBoxRounding.Name = "CheckBoxRounding"
        Me.CheckBoxRounding.Size = New System.Drawing.Size(72, 17)
        Me.CheckBoxRounding.TabIndex = 853
        Me.CheckBoxRounding.Text = "Rounding"
        Me.CheckBoxRounding.UseVisualStyleBackColor = True
        Me.CheckBoxRounding.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "From"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Requisition No"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 125
        '
        'TextBoxVATPercent
        '
        Me.TextBoxVATPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVATPercent.Location = New System.Drawing.Point(642, 113)
        Me.TextBoxVATPercent.Name = "TextBoxVATPercent"
        Me.TextBoxVATPercent.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxVATPercent.TabIndex = 852
        Me.TextBoxVATPercent.Text = "0"
        Me.TextBoxVATPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxVATPercent.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(382, 528)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 16)
        Me.Label1.TabIndex = 851
        Me.Label1.Text = "Total Cost Price"
        '
        'TextBoxTotalCostPrice
        '
        Me.TextBoxTotalCostPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalCostPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalCostPrice.Enabled = False
        Me.TextBoxTotalCostPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxTotalCostPrice.Location = New System.Drawing.Point(486, 525)
        Me.TextBoxTotalCostPrice.MaxLength = 100
        Me.TextBoxTotalCostPrice.Name = "TextBoxTotalCostPrice"
        Me.TextBoxTotalCostPrice.Size = New System.Drawing.Size(104, 22)
        Me.TextBoxTotalCostPrice.TabIndex = 850
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(16, 152)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 849
        Me.ComboBoxProductName.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.ProductCode, Me.ProductCodeSearch, Me.dgvProductName, Me.Batch, Me.ExpireDate, Me.Qty, Me.Stock, Me.UnitPrice, Me.TotalCostPrice, Me.UnitSalePrice, Me.UnitVATP, Me.UnitVAT, Me.TotalSalePrice, Me.TotalPrice})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(13, 142)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(758, 376)
        Me.DataGridView1.TabIndex = 848
        '
        'SN
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle18
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        '
        'ProductCode
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProductCode.DefaultCellStyle = DataGridViewCellStyle19
        Me.ProductCode.HeaderText = "Code"
        Me.ProductCode.MinimumWidth = 6
        Me.ProductCode.Name = "ProductCode"
        Me.ProductCode.ReadOnly = True
        Me.ProductCode.Width = 125
        '
        'ProductCodeSearch
        '
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle20
        Me.ProductCodeSearch.HeaderText = "Search"
        Me.ProductCodeSearch.MinimumWidth = 6
        Me.ProductCodeSearch.Name = "ProductCodeSearch"
        Me.ProductCodeSearch.Width = 80
        '
        'dgvProductName
        '
        Me.dgvProductName.HeaderText = "Name"
        Me.dgvProductName.MinimumWidth = 6
        Me.dgvProductName.Name = "dgvProductName"
        Me.dgvProductName.Width = 200
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn23.HeaderText = "Expire Date"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 125
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Receive On"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Width = 125
        '
        'CheckBoxPadPrint
        '
        Me.CheckBoxPadPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPadPrint.AutoSize = True
        Me.CheckBoxPadPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxPadPrint.Location = New System.Drawing.Point(781, 549)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Size = New System.Drawing.Size(69, 17)
        Me.CheckBoxPadPrint.TabIndex = 847
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.CheckBoxPadPrint.UseVisualStyleBackColor = True
        '
        'DataGridViewMaterialReceive
        '
        Me.DataGridViewMaterialReceive.AllowUserToAddRows = False
        Me.DataGridViewMaterialReceive.AllowUserToDeleteRows = False
        Me.DataGridViewMaterialReceive.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMaterialReceive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMaterialReceive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHALLAN_NUMBER, Me.TRANSFER_FROM, Me.RECEIVE_DATE, Me.RequisitionNo, Me.REF_NUMBER, Me.RECEIVED_BY, Me.REMARKS, Me.ENTRY_BY, Me.ENTRY_ON, Me.CostPrice, Me.SalesPrice})
        Me.DataGridViewMaterialReceive.Location = New System.Drawing.Point(776, 59)
        Me.DataGridViewMaterialReceive.Name = "DataGridViewMaterialReceive"
        Me.DataGridViewMaterialReceive.ReadOnly = True
        Me.DataGridViewMaterialReceive.RowHeadersWidth = 51
        Me.DataGridViewMaterialReceive.Size = New System.Drawing.Size(350, 457)
        Me.DataGridViewMaterialReceive.TabIndex = 846
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateFrom.Location = New System.Drawing.Point(778, 9)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(71, 16)
        Me.LabelDateFrom.TabIndex = 837
        Me.LabelDateFrom.Text = "Date From"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "STYLE"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn19.HeaderText = "ENTRY_BY"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelRemarks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRemarks.Location = New System.Drawing.Point(14, 528)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(63, 16)
        Me.LabelRemarks.TabIndex = 829
        Me.LabelRemarks.Text = "Remarks"
        '
        'CheckBoxRequisitionNo
        '
        Me.CheckBoxRequisitionNo.AutoSize = True
        Me.CheckBoxRequisitionNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxRequisitionNo.Location = New System.Drawing.Point(323, 65)
        Me.CheckBoxRequisitionNo.Name = "CheckBoxRequisitionNo"
        Me.CheckBoxRequisitionNo.Size = New System.Drawing.Size(118, 20)
        Me.CheckBoxRequisitionNo.TabIndex = 861
        Me.CheckBoxRequisitionNo.Text = "Requisition No."
        Me.CheckBoxRequisitionNo.UseVisualStyleBackColor = True
        Me.CheckBoxRequisitionNo.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn11.HeaderText = "CHALLAN_NUMBER"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'TextBoxRequisitionNo
        '
        Me.TextBoxRequisitionNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRequisitionNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxRequisitionNo.Location = New System.Drawing.Point(447, 64)
        Me.TextBoxRequisitionNo.MaxLength = 100
        Me.TextBoxRequisitionNo.Name = "TextBoxRequisitionNo"
        Me.TextBoxRequisitionNo.Size = New System.Drawing.Size(156, 22)
        Me.TextBoxRequisitionNo.TabIndex = 836
        Me.TextBoxRequisitionNo.Visible = False
        '
        'LabelTransferBy
        '
        Me.LabelTransferBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTransferBy.AutoSize = True
        Me.LabelTransferBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelTransferBy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTransferBy.Location = New System.Drawing.Point(209, 528)
        Me.LabelTransferBy.Name = "LabelTransferBy"
        Me.LabelTransferBy.Size = New System.Drawing.Size(77, 16)
        Me.LabelTransferBy.TabIndex = 835
        Me.LabelTransferBy.Text = "Transfer By"
        '
        'TextBoxReceivedBy
        '
        Me.TextBoxReceivedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceivedBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxReceivedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxReceivedBy.Location = New System.Drawing.Point(288, 525)
        Me.TextBoxReceivedBy.MaxLength = 100
        Me.TextBoxReceivedBy.Name = "TextBoxReceivedBy"
        Me.TextBoxReceivedBy.Size = New System.Drawing.Size(89, 22)
        Me.TextBoxReceivedBy.TabIndex = 834
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxRemarks.Location = New System.Drawing.Point(77, 525)
        Me.TextBoxRemarks.MaxLength = 100
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(128, 22)
        Me.TextBoxRemarks.TabIndex = 833
        '
        'DateTimePickerReceiveTime
        '
        Me.DateTimePickerReceiveTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerReceiveTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerReceiveTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerReceiveTime.Location = New System.Drawing.Point(216, 34)
        Me.DateTimePickerReceiveTime.Name = "DateTimePickerReceiveTime"
        Me.DateTimePickerReceiveTime.Size = New System.Drawing.Size(77, 22)
        Me.DateTimePickerReceiveTime.TabIndex = 832
        '
        'DateTimePickerReceiveDate
        '
        Me.DateTimePickerReceiveDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DateTimePickerReceiveDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerReceiveDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerReceiveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerReceiveDate.Location = New System.Drawing.Point(112, 34)
        Me.DateTimePickerReceiveDate.Name = "DateTimePickerReceiveDate"
        Me.DateTimePickerReceiveDate.Size = New System.Drawing.Size(101, 22)
        Me.DateTimePickerReceiveDate.TabIndex = 830
        '
        'LabelDeliveryOn
        '
        Me.LabelDeliveryOn.AutoSize = True
        Me.LabelDeliveryOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDeliveryOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDeliveryOn.Location = New System.Drawing.Point(13, 37)
        Me.LabelDeliveryOn.Name = "LabelDeliveryOn"
        Me.LabelDeliveryOn.Size = New System.Drawing.Size(37, 16)
        Me.LabelDeliveryOn.TabIndex = 831
        Me.LabelDeliveryOn.Text = "Date"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(643, 572)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(130, 24)
        Me.btnSave.TabIndex = 827
        Me.btnSave.Text = "&Transfer"
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn12.HeaderText = "SUPPLIER"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(-3, 557)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(778, 2)
        Me.Label14.TabIndex = 828
        '
        'StockInProductTransferDepartment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1125, 603)
        Me.Controls.Add(Me.DataGridViewMaterialReceive)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonStock)
        Me.Controls.Add(Me.TextBoxTotalSalesPrice)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Controls.Add(Me.ButtonImportData)
        Me.Controls.Add(Me.TextBoxREF_NUMBER)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxReceivingBranch)
        Me.Controls.Add(Me.LabelRemoveItem)
        Me.Controls.Add(Me.ComboBoxDepartment)
        Me.Controls.Add(Me.LabelSupplier)
        Me.Controls.Add(Me.ButtonPrintBill)
        Me.Controls.Add(Me.LabelChallanNo)
        Me.Controls.Add(Me.TextBoxChallanNo)
        Me.Controls.Add(Me.LabelTransferTo)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DataGridViewRequisition)
        Me.Controls.Add(Me.ButtonRefreshRequisition)
        Me.Controls.Add(Me.CheckBoxAutoVatP)
        Me.Controls.Add(Me.CheckBoxIncludeDefaultVAT)
        Me.Controls.Add(Me.CheckBoxAutoBatch)
        Me.Controls.Add(Me.CheckBoxRounding)
        Me.Controls.Add(Me.TextBoxVATPercent)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxTotalCostPrice)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.CheckBoxPadPrint)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.CheckBoxRequisitionNo)
        Me.Controls.Add(Me.TextBoxRequisitionNo)
        Me.Controls.Add(Me.LabelTransferBy)
        Me.Controls.Add(Me.TextBoxReceivedBy)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.DateTimePickerReceiveTime)
        Me.Controls.Add(Me.DateTimePickerReceiveDate)
        Me.Controls.Add(Me.LabelDeliveryOn)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label14)
        Me.Name = "StockInProductTransferDepartment"
        Me.Text = "Item Transfer from Department to Central"
        CType(Me.DataGridViewRequisition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
