Partial Class StockOutProductTransfer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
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
        Me.CheckBoxRounding = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.DataGridViewMaterialReceive = New System.Windows.Forms.DataGridView()
        Me.CHALLAN_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequisitionNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TRANSFER_TO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TRANSFER_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TRANSFER_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SalesPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxChallanNo = New System.Windows.Forms.TextBox()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.LabelChallanNo = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.dgvID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvITEM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvBATCH = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvEXPIRE_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRequisition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvIssueQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvQTY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvRECEIVE_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSupplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvInvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvGRN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBoxTransferTo = New System.Windows.Forms.ComboBox()
        Me.ButtonPrintBill = New System.Windows.Forms.Button()
        Me.LabelTransferTo = New System.Windows.Forms.Label()
        Me.LabelTransferBy = New System.Windows.Forms.Label()
        Me.TextBoxTransferBy = New System.Windows.Forms.TextBox()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.TextBoxRequisitionNo = New System.Windows.Forms.TextBox()
        Me.DateTimePickerTransferTime = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxRequisitionNo = New System.Windows.Forms.CheckBox()
        Me.DateTimePickerTransferDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelDeliveryOn = New System.Windows.Forms.Label()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.CheckBoxAutoVatP = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequisitionNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequisitionFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequisitionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RequisitionPreparedBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxREF_NUMBER = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelRemoveItem = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonStock = New System.Windows.Forms.Button()
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxTotalSalesPrice = New System.Windows.Forms.TextBox()
        Me.ButtonCreateDataFile = New System.Windows.Forms.Button()
        Me.DataGridViewRequisition = New System.Windows.Forms.DataGridView()
        Me.CheckBoxIncludeDefaultVAT = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxTransferFrom = New System.Windows.Forms.ComboBox()
        Me.ButtonRefreshRequisition = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.TextBoxTotalCostPrice = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxEmailTo = New System.Windows.Forms.TextBox()
        Me.ButtonSendEmail = New System.Windows.Forms.Button()
        Me.LabelFile = New System.Windows.Forms.Label()
        Me.TextBoxFile = New System.Windows.Forms.TextBox()
        Me.CheckBoxAutoSend = New System.Windows.Forms.CheckBox()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New AlnoLia.CalendarColumn()
        Me.Requisition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVATP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New AlnoLia.CalendarColumn()
        Me.BatchQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewRequisition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBoxRounding
        '
        Me.CheckBoxRounding.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRounding.AutoSize = True
        Me.CheckBoxRounding.Checked = True
        Me.CheckBoxRounding.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxRounding.Location = New System.Drawing.Point(799, 67)
        Me.CheckBoxRounding.Name = "CheckBoxRounding"
        Me.CheckBoxRounding.Size = New System.Drawing.Size(72, 17)
        Me.CheckBoxRounding.TabIndex = 908
        Me.CheckBoxRounding.Text = "Rounding"
        Me.CheckBoxRounding.UseVisualStyleBackColor = True
        Me.CheckBoxRounding.Visible = False
        '
        'CheckBoxPadPrint
        '
        Me.CheckBoxPadPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPadPrint.AutoSize = True
        Me.CheckBoxPadPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxPadPrint.Location = New System.Drawing.Point(785, 577)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Size = New System.Drawing.Size(69, 17)
        Me.CheckBoxPadPrint.TabIndex = 902
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.CheckBoxPadPrint.UseVisualStyleBackColor = True
        '
        'DataGridViewMaterialReceive
        '
        Me.DataGridViewMaterialReceive.AllowUserToAddRows = False
        Me.DataGridViewMaterialReceive.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewMaterialReceive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewMaterialReceive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHALLAN_NUMBER, Me.RequisitionNo, Me.TRANSFER_TO, Me.TRANSFER_DATE, Me.REF_NUMBER, Me.TRANSFER_BY, Me.REMARKS, Me.ENTRY_BY, Me.ENTRY_ON, Me.CostPrice, Me.SalesPrice})
        Me.DataGridViewMaterialReceive.Location = New System.Drawing.Point(777, 201)
        Me.DataGridViewMaterialReceive.Name = "DataGridViewMaterialReceive"
        Me.DataGridViewMaterialReceive.ReadOnly = True
        Me.DataGridViewMaterialReceive.RowHeadersWidth = 51
        Me.DataGridViewMaterialReceive.Size = New System.Drawing.Size(416, 315)
        Me.DataGridViewMaterialReceive.TabIndex = 901
        '
        'CHALLAN_NUMBER
        '
        Me.CHALLAN_NUMBER.HeaderText = "Challan No"
        Me.CHALLAN_NUMBER.MinimumWidth = 6
        Me.CHALLAN_NUMBER.Name = "CHALLAN_NUMBER"
        Me.CHALLAN_NUMBER.ReadOnly = True
        Me.CHALLAN_NUMBER.Width = 125
        '
        'RequisitionNo
        '
        Me.RequisitionNo.HeaderText = "Requisition No"
        Me.RequisitionNo.Name = "RequisitionNo"
        Me.RequisitionNo.ReadOnly = True
        '
        'TRANSFER_TO
        '
        Me.TRANSFER_TO.HeaderText = "Transfer To"
        Me.TRANSFER_TO.MinimumWidth = 6
        Me.TRANSFER_TO.Name = "TRANSFER_TO"
        Me.TRANSFER_TO.ReadOnly = True
        Me.TRANSFER_TO.Width = 125
        '
        'TRANSFER_DATE
        '
        DataGridViewCellStyle1.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.TRANSFER_DATE.DefaultCellStyle = DataGridViewCellStyle1
        Me.TRANSFER_DATE.HeaderText = "Transfer Date"
        Me.TRANSFER_DATE.MinimumWidth = 6
        Me.TRANSFER_DATE.Name = "TRANSFER_DATE"
        Me.TRANSFER_DATE.ReadOnly = True
        Me.TRANSFER_DATE.Width = 125
        '
        'REF_NUMBER
        '
        Me.REF_NUMBER.HeaderText = "Ref. No."
        Me.REF_NUMBER.MinimumWidth = 6
        Me.REF_NUMBER.Name = "REF_NUMBER"
        Me.REF_NUMBER.ReadOnly = True
        Me.REF_NUMBER.Width = 125
        '
        'TRANSFER_BY
        '
        Me.TRANSFER_BY.HeaderText = "Transfer By"
        Me.TRANSFER_BY.MinimumWidth = 6
        Me.TRANSFER_BY.Name = "TRANSFER_BY"
        Me.TRANSFER_BY.ReadOnly = True
        Me.TRANSFER_BY.Width = 125
        '
        'REMARKS
        '
        Me.REMARKS.HeaderText = "Remarks"
        Me.REMARKS.MinimumWidth = 6
        Me.REMARKS.Name = "REMARKS"
        Me.REMARKS.ReadOnly = True
        Me.REMARKS.Width = 125
        '
        'ENTRY_BY
        '
        Me.ENTRY_BY.HeaderText = "Entry By"
        Me.ENTRY_BY.MinimumWidth = 6
        Me.ENTRY_BY.Name = "ENTRY_BY"
        Me.ENTRY_BY.ReadOnly = True
        Me.ENTRY_BY.Width = 125
        '
        'ENTRY_ON
        '
        DataGridViewCellStyle2.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.ENTRY_ON.DefaultCellStyle = DataGridViewCellStyle2
        Me.ENTRY_ON.HeaderText = "Entry On"
        Me.ENTRY_ON.MinimumWidth = 6
        Me.ENTRY_ON.Name = "ENTRY_ON"
        Me.ENTRY_ON.ReadOnly = True
        Me.ENTRY_ON.Width = 125
        '
        'CostPrice
        '
        Me.CostPrice.HeaderText = "Total Cost Price"
        Me.CostPrice.MinimumWidth = 6
        Me.CostPrice.Name = "CostPrice"
        Me.CostPrice.ReadOnly = True
        Me.CostPrice.Width = 125
        '
        'SalesPrice
        '
        Me.SalesPrice.HeaderText = "SalesPrice"
        Me.SalesPrice.Name = "SalesPrice"
        Me.SalesPrice.ReadOnly = True
        '
        'TextBoxChallanNo
        '
        Me.TextBoxChallanNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxChallanNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxChallanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxChallanNo.Location = New System.Drawing.Point(987, 571)
        Me.TextBoxChallanNo.MaxLength = 100
        Me.TextBoxChallanNo.Name = "TextBoxChallanNo"
        Me.TextBoxChallanNo.Size = New System.Drawing.Size(86, 22)
        Me.TextBoxChallanNo.TabIndex = 898
        '
        'TextBoxVATPercent
        '
        Me.TextBoxVATPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVATPercent.Location = New System.Drawing.Point(631, 91)
        Me.TextBoxVATPercent.Name = "TextBoxVATPercent"
        Me.TextBoxVATPercent.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxVATPercent.TabIndex = 907
        Me.TextBoxVATPercent.Text = "0"
        Me.TextBoxVATPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxVATPercent.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(398, 525)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 16)
        Me.Label1.TabIndex = 906
        Me.Label1.Text = "Total Cost Price"
        '
        'ComboBoxProductName
        '
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(15, 147)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 904
        Me.ComboBoxProductName.Visible = False
        '
        'LabelChallanNo
        '
        Me.LabelChallanNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelChallanNo.AutoSize = True
        Me.LabelChallanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelChallanNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelChallanNo.Location = New System.Drawing.Point(912, 574)
        Me.LabelChallanNo.Name = "LabelChallanNo"
        Me.LabelChallanNo.Size = New System.Drawing.Size(74, 16)
        Me.LabelChallanNo.TabIndex = 899
        Me.LabelChallanNo.Text = "Challan No"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowDrop = True
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvID, Me.dgvITEM, Me.dgvBATCH, Me.dgvEXPIRE_DATE, Me.dgvRequisition, Me.dgvIssueQuantity, Me.dgvQTY, Me.dgvTotal, Me.dgvPrice, Me.dgvRECEIVE_DATE, Me.dgvSupplier, Me.dgvInvoiceNo, Me.dgvGRN})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(13, 333)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 51
        Me.DataGridView2.Size = New System.Drawing.Size(758, 184)
        Me.DataGridView2.TabIndex = 931
        '
        'dgvID
        '
        Me.dgvID.HeaderText = "ID"
        Me.dgvID.Name = "dgvID"
        Me.dgvID.ReadOnly = True
        '
        'dgvITEM
        '
        Me.dgvITEM.HeaderText = "Item"
        Me.dgvITEM.Name = "dgvITEM"
        Me.dgvITEM.ReadOnly = True
        Me.dgvITEM.Width = 300
        '
        'dgvBATCH
        '
        Me.dgvBATCH.HeaderText = "Batch"
        Me.dgvBATCH.Name = "dgvBATCH"
        Me.dgvBATCH.ReadOnly = True
        '
        'dgvEXPIRE_DATE
        '
        Me.dgvEXPIRE_DATE.HeaderText = "Expire Date"
        Me.dgvEXPIRE_DATE.Name = "dgvEXPIRE_DATE"
        Me.dgvEXPIRE_DATE.ReadOnly = True
        Me.dgvEXPIRE_DATE.Width = 90
        '
        'dgvRequisition
        '
        Me.dgvRequisition.HeaderText = "Requisition"
        Me.dgvRequisition.Name = "dgvRequisition"
        Me.dgvRequisition.ReadOnly = True
        Me.dgvRequisition.Width = 70
        '
        'dgvIssueQuantity
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvIssueQuantity.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvIssueQuantity.HeaderText = "Issue"
        Me.dgvIssueQuantity.Name = "dgvIssueQuantity"
        Me.dgvIssueQuantity.Width = 60
        '
        'dgvQTY
        '
        Me.dgvQTY.HeaderText = "Stock"
        Me.dgvQTY.Name = "dgvQTY"
        Me.dgvQTY.ReadOnly = True
        '
        'dgvTotal
        '
        Me.dgvTotal.HeaderText = "Total"
        Me.dgvTotal.Name = "dgvTotal"
        Me.dgvTotal.ReadOnly = True
        '
        'dgvPrice
        '
        Me.dgvPrice.HeaderText = "Price"
        Me.dgvPrice.Name = "dgvPrice"
        Me.dgvPrice.ReadOnly = True
        '
        'dgvRECEIVE_DATE
        '
        Me.dgvRECEIVE_DATE.HeaderText = "Receive Date"
        Me.dgvRECEIVE_DATE.Name = "dgvRECEIVE_DATE"
        Me.dgvRECEIVE_DATE.ReadOnly = True
        '
        'dgvSupplier
        '
        Me.dgvSupplier.HeaderText = "Supplier"
        Me.dgvSupplier.Name = "dgvSupplier"
        Me.dgvSupplier.ReadOnly = True
        '
        'dgvInvoiceNo
        '
        Me.dgvInvoiceNo.HeaderText = "Invoice No."
        Me.dgvInvoiceNo.Name = "dgvInvoiceNo"
        Me.dgvInvoiceNo.ReadOnly = True
        '
        'dgvGRN
        '
        Me.dgvGRN.HeaderText = "GRN"
        Me.dgvGRN.Name = "dgvGRN"
        Me.dgvGRN.ReadOnly = True
        '
        'ComboBoxTransferTo
        '
        Me.ComboBoxTransferTo.AccessibleDescription = ""
        Me.ComboBoxTransferTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxTransferTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxTransferTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTransferTo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxTransferTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ComboBoxTransferTo.FormattingEnabled = True
        Me.ComboBoxTransferTo.Location = New System.Drawing.Point(426, 6)
        Me.ComboBoxTransferTo.Name = "ComboBoxTransferTo"
        Me.ComboBoxTransferTo.Size = New System.Drawing.Size(344, 21)
        Me.ComboBoxTransferTo.Sorted = True
        Me.ComboBoxTransferTo.TabIndex = 896
        '
        'ButtonPrintBill
        '
        Me.ButtonPrintBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonPrintBill.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPrintBill.Location = New System.Drawing.Point(1079, 574)
        Me.ButtonPrintBill.Name = "ButtonPrintBill"
        Me.ButtonPrintBill.Size = New System.Drawing.Size(115, 25)
        Me.ButtonPrintBill.TabIndex = 900
        Me.ButtonPrintBill.Text = "&Print"
        '
        'LabelTransferTo
        '
        Me.LabelTransferTo.AutoSize = True
        Me.LabelTransferTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelTransferTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTransferTo.Location = New System.Drawing.Point(390, 8)
        Me.LabelTransferTo.Name = "LabelTransferTo"
        Me.LabelTransferTo.Size = New System.Drawing.Size(25, 16)
        Me.LabelTransferTo.TabIndex = 897
        Me.LabelTransferTo.Text = "To"
        '
        'LabelTransferBy
        '
        Me.LabelTransferBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTransferBy.AutoSize = True
        Me.LabelTransferBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelTransferBy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTransferBy.Location = New System.Drawing.Point(209, 526)
        Me.LabelTransferBy.Name = "LabelTransferBy"
        Me.LabelTransferBy.Size = New System.Drawing.Size(77, 16)
        Me.LabelTransferBy.TabIndex = 889
        Me.LabelTransferBy.Text = "Transfer By"
        '
        'TextBoxTransferBy
        '
        Me.TextBoxTransferBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTransferBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTransferBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxTransferBy.Location = New System.Drawing.Point(290, 523)
        Me.TextBoxTransferBy.MaxLength = 100
        Me.TextBoxTransferBy.Name = "TextBoxTransferBy"
        Me.TextBoxTransferBy.Size = New System.Drawing.Size(103, 22)
        Me.TextBoxTransferBy.TabIndex = 888
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxRemarks.Location = New System.Drawing.Point(80, 523)
        Me.TextBoxRemarks.MaxLength = 100
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(127, 22)
        Me.TextBoxRemarks.TabIndex = 887
        '
        'ButtonShow
        '
        Me.ButtonShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(1115, 172)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(72, 24)
        Me.ButtonShow.TabIndex = 895
        Me.ButtonShow.Text = "&Show"
        '
        'DTPTo
        '
        Me.DTPTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(849, 174)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(105, 22)
        Me.DTPTo.TabIndex = 894
        '
        'LabelDateTo
        '
        Me.LabelDateTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateTo.Location = New System.Drawing.Point(778, 176)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(57, 16)
        Me.LabelDateTo.TabIndex = 893
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(849, 148)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(105, 22)
        Me.DTPFrom.TabIndex = 892
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateFrom.Location = New System.Drawing.Point(778, 152)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(71, 16)
        Me.LabelDateFrom.TabIndex = 891
        Me.LabelDateFrom.Text = "Date From"
        '
        'TextBoxRequisitionNo
        '
        Me.TextBoxRequisitionNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRequisitionNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxRequisitionNo.Location = New System.Drawing.Point(424, 36)
        Me.TextBoxRequisitionNo.MaxLength = 100
        Me.TextBoxRequisitionNo.Name = "TextBoxRequisitionNo"
        Me.TextBoxRequisitionNo.Size = New System.Drawing.Size(142, 22)
        Me.TextBoxRequisitionNo.TabIndex = 890
        '
        'DateTimePickerTransferTime
        '
        Me.DateTimePickerTransferTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerTransferTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerTransferTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTransferTime.Location = New System.Drawing.Point(193, 35)
        Me.DateTimePickerTransferTime.Name = "DateTimePickerTransferTime"
        Me.DateTimePickerTransferTime.Size = New System.Drawing.Size(74, 22)
        Me.DateTimePickerTransferTime.TabIndex = 886
        '
        'CheckBoxRequisitionNo
        '
        Me.CheckBoxRequisitionNo.AutoSize = True
        Me.CheckBoxRequisitionNo.Checked = True
        Me.CheckBoxRequisitionNo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxRequisitionNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxRequisitionNo.Location = New System.Drawing.Point(305, 36)
        Me.CheckBoxRequisitionNo.Name = "CheckBoxRequisitionNo"
        Me.CheckBoxRequisitionNo.Size = New System.Drawing.Size(118, 20)
        Me.CheckBoxRequisitionNo.TabIndex = 915
        Me.CheckBoxRequisitionNo.Text = "Requisition No."
        Me.CheckBoxRequisitionNo.UseVisualStyleBackColor = True
        '
        'DateTimePickerTransferDate
        '
        Me.DateTimePickerTransferDate.CalendarMonthBackground = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DateTimePickerTransferDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerTransferDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DateTimePickerTransferDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerTransferDate.Location = New System.Drawing.Point(113, 35)
        Me.DateTimePickerTransferDate.Name = "DateTimePickerTransferDate"
        Me.DateTimePickerTransferDate.Size = New System.Drawing.Size(78, 22)
        Me.DateTimePickerTransferDate.TabIndex = 884
        '
        'LabelDeliveryOn
        '
        Me.LabelDeliveryOn.AutoSize = True
        Me.LabelDeliveryOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDeliveryOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDeliveryOn.Location = New System.Drawing.Point(10, 38)
        Me.LabelDeliveryOn.Name = "LabelDeliveryOn"
        Me.LabelDeliveryOn.Size = New System.Drawing.Size(90, 16)
        Me.LabelDeliveryOn.TabIndex = 885
        Me.LabelDeliveryOn.Text = "Delivery Date"
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelRemarks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRemarks.Location = New System.Drawing.Point(17, 524)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(63, 16)
        Me.LabelRemarks.TabIndex = 883
        Me.LabelRemarks.Text = "Remarks"
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(-3, 555)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(778, 2)
        Me.Label14.TabIndex = 882
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(643, 570)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(130, 24)
        Me.btnSave.TabIndex = 881
        Me.btnSave.Text = "&Transfer"
        '
        'CheckBoxAutoVatP
        '
        Me.CheckBoxAutoVatP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoVatP.AutoSize = True
        Me.CheckBoxAutoVatP.Location = New System.Drawing.Point(515, 93)
        Me.CheckBoxAutoVatP.Name = "CheckBoxAutoVatP"
        Me.CheckBoxAutoVatP.Size = New System.Drawing.Size(113, 17)
        Me.CheckBoxAutoVatP.TabIndex = 910
        Me.CheckBoxAutoVatP.Text = "Auto VAT/GST(%)"
        Me.CheckBoxAutoVatP.UseVisualStyleBackColor = True
        Me.CheckBoxAutoVatP.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn12.HeaderText = "SUPPLIER"
        Me.DataGridViewTextBoxColumn12.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 125
        '
        'RequisitionNumber
        '
        Me.RequisitionNumber.HeaderText = "Requisition No"
        Me.RequisitionNumber.MinimumWidth = 6
        Me.RequisitionNumber.Name = "RequisitionNumber"
        Me.RequisitionNumber.ReadOnly = True
        '
        'RequisitionFrom
        '
        Me.RequisitionFrom.HeaderText = "From"
        Me.RequisitionFrom.Name = "RequisitionFrom"
        Me.RequisitionFrom.ReadOnly = True
        Me.RequisitionFrom.Width = 80
        '
        'RequisitionDate
        '
        Me.RequisitionDate.HeaderText = "Date"
        Me.RequisitionDate.Name = "RequisitionDate"
        Me.RequisitionDate.ReadOnly = True
        Me.RequisitionDate.Width = 80
        '
        'RequisitionPreparedBy
        '
        Me.RequisitionPreparedBy.HeaderText = "Prepared By"
        Me.RequisitionPreparedBy.Name = "RequisitionPreparedBy"
        Me.RequisitionPreparedBy.ReadOnly = True
        '
        'TextBoxREF_NUMBER
        '
        Me.TextBoxREF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxREF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxREF_NUMBER.Location = New System.Drawing.Point(424, 62)
        Me.TextBoxREF_NUMBER.MaxLength = 100
        Me.TextBoxREF_NUMBER.Name = "TextBoxREF_NUMBER"
        Me.TextBoxREF_NUMBER.Size = New System.Drawing.Size(142, 22)
        Me.TextBoxREF_NUMBER.TabIndex = 917
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn11.HeaderText = "CHALLAN_NUMBER"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'LabelRemoveItem
        '
        Me.LabelRemoveItem.AutoSize = True
        Me.LabelRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRemoveItem.Location = New System.Drawing.Point(10, 94)
        Me.LabelRemoveItem.Name = "LabelRemoveItem"
        Me.LabelRemoveItem.Size = New System.Drawing.Size(81, 13)
        Me.LabelRemoveItem.TabIndex = 919
        Me.LabelRemoveItem.Text = "Remove Item"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(322, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 16)
        Me.Label3.TabIndex = 916
        Me.Label3.Text = "Reference No."
        '
        'ButtonStock
        '
        Me.ButtonStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ButtonStock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonStock.Location = New System.Drawing.Point(274, 87)
        Me.ButtonStock.Name = "ButtonStock"
        Me.ButtonStock.Size = New System.Drawing.Size(45, 26)
        Me.ButtonStock.TabIndex = 930
        Me.ButtonStock.Text = "Stock"
        Me.ButtonStock.UseVisualStyleBackColor = False
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(111, 94)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 927
        Me.LabelItem.Text = "Item Code:"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "PRODUCT_CODE"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'TextBoxTotalSalesPrice
        '
        Me.TextBoxTotalSalesPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalSalesPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalSalesPrice.Enabled = False
        Me.TextBoxTotalSalesPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxTotalSalesPrice.Location = New System.Drawing.Point(676, 522)
        Me.TextBoxTotalSalesPrice.MaxLength = 100
        Me.TextBoxTotalSalesPrice.Name = "TextBoxTotalSalesPrice"
        Me.TextBoxTotalSalesPrice.Size = New System.Drawing.Size(95, 22)
        Me.TextBoxTotalSalesPrice.TabIndex = 928
        '
        'ButtonCreateDataFile
        '
        Me.ButtonCreateDataFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCreateDataFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonCreateDataFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonCreateDataFile.Location = New System.Drawing.Point(1079, 524)
        Me.ButtonCreateDataFile.Name = "ButtonCreateDataFile"
        Me.ButtonCreateDataFile.Size = New System.Drawing.Size(115, 25)
        Me.ButtonCreateDataFile.TabIndex = 918
        Me.ButtonCreateDataFile.Text = "&Create Data File"
        '
        'DataGridViewRequisition
        '
        Me.DataGridViewRequisition.AllowUserToAddRows = False
        Me.DataGridViewRequisition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewRequisition.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewRequisition.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RequisitionNumber, Me.RequisitionFrom, Me.RequisitionDate, Me.RequisitionPreparedBy})
        Me.DataGridViewRequisition.Location = New System.Drawing.Point(776, 5)
        Me.DataGridViewRequisition.Name = "DataGridViewRequisition"
        Me.DataGridViewRequisition.ReadOnly = True
        Me.DataGridViewRequisition.RowHeadersWidth = 51
        Me.DataGridViewRequisition.Size = New System.Drawing.Size(416, 138)
        Me.DataGridViewRequisition.TabIndex = 911
        '
        'CheckBoxIncludeDefaultVAT
        '
        Me.CheckBoxIncludeDefaultVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIncludeDefaultVAT.AutoSize = True
        Me.CheckBoxIncludeDefaultVAT.Location = New System.Drawing.Point(326, 93)
        Me.CheckBoxIncludeDefaultVAT.Name = "CheckBoxIncludeDefaultVAT"
        Me.CheckBoxIncludeDefaultVAT.Size = New System.Drawing.Size(186, 17)
        Me.CheckBoxIncludeDefaultVAT.TabIndex = 909
        Me.CheckBoxIncludeDefaultVAT.Text = "Include VAT/GST from item setup"
        Me.CheckBoxIncludeDefaultVAT.UseVisualStyleBackColor = True
        Me.CheckBoxIncludeDefaultVAT.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle6.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn9.HeaderText = "STYLE"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "COLOR"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(10, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 16)
        Me.Label2.TabIndex = 914
        Me.Label2.Text = "Transfer From"
        '
        'ComboBoxTransferFrom
        '
        Me.ComboBoxTransferFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxTransferFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxTransferFrom.FormattingEnabled = True
        Me.ComboBoxTransferFrom.Location = New System.Drawing.Point(113, 6)
        Me.ComboBoxTransferFrom.Name = "ComboBoxTransferFrom"
        Me.ComboBoxTransferFrom.Size = New System.Drawing.Size(222, 21)
        Me.ComboBoxTransferFrom.Sorted = True
        Me.ComboBoxTransferFrom.TabIndex = 913
        '
        'ButtonRefreshRequisition
        '
        Me.ButtonRefreshRequisition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonRefreshRequisition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRefreshRequisition.Location = New System.Drawing.Point(687, 31)
        Me.ButtonRefreshRequisition.Name = "ButtonRefreshRequisition"
        Me.ButtonRefreshRequisition.Size = New System.Drawing.Size(86, 57)
        Me.ButtonRefreshRequisition.TabIndex = 912
        Me.ButtonRefreshRequisition.Text = "Refresh Requisition List"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(597, 525)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 16)
        Me.Label5.TabIndex = 929
        Me.Label5.Text = "Sales Price"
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
        DataGridViewCellStyle7.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.HeaderText = "GROUP"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "COST"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "CODE"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "NAME"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'TextBoxItemCode
        '
        Me.TextBoxItemCode.AcceptsReturn = True
        Me.TextBoxItemCode.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCode.Enabled = False
        Me.TextBoxItemCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemCode.Location = New System.Drawing.Point(193, 88)
        Me.TextBoxItemCode.MaxLength = 100
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.TextBoxItemCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCode.Size = New System.Drawing.Size(80, 24)
        Me.TextBoxItemCode.TabIndex = 926
        Me.TextBoxItemCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxTotalCostPrice
        '
        Me.TextBoxTotalCostPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalCostPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTotalCostPrice.Enabled = False
        Me.TextBoxTotalCostPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TextBoxTotalCostPrice.Location = New System.Drawing.Point(506, 522)
        Me.TextBoxTotalCostPrice.MaxLength = 100
        Me.TextBoxTotalCostPrice.Name = "TextBoxTotalCostPrice"
        Me.TextBoxTotalCostPrice.Size = New System.Drawing.Size(86, 22)
        Me.TextBoxTotalCostPrice.TabIndex = 905
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.ProductCode, Me.ProductCodeSearch, Me.dgvProductName, Me.Batch, Me.ExpireDate, Me.Requisition, Me.Qty, Me.Stock, Me.UnitPrice, Me.TotalCostPrice, Me.UnitSalePrice, Me.UnitVATP, Me.UnitVAT, Me.TotalSalePrice, Me.TotalPrice, Me.ReceiveDate, Me.BatchQuantity, Me.BatchReceiveDate})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(13, 120)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(758, 207)
        Me.DataGridView1.TabIndex = 903
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "QUANTITY"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 125
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Requisition No"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn15
        '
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
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn16.HeaderText = "ORDER_REF_NUMBER"
        Me.DataGridViewTextBoxColumn16.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 125
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn17.HeaderText = "RETURN_BY"
        Me.DataGridViewTextBoxColumn17.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 125
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn18.HeaderText = "REMARKS"
        Me.DataGridViewTextBoxColumn18.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 125
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "ENTRY_BY"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 125
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle11.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn20.HeaderText = "ENTRY_ON"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 125
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn21.HeaderText = "Cost Price"
        Me.DataGridViewTextBoxColumn21.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 125
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Receive On"
        Me.DataGridViewTextBoxColumn22.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Visible = False
        Me.DataGridViewTextBoxColumn22.Width = 125
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Expire Date"
        Me.DataGridViewTextBoxColumn23.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 125
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn24.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "From"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle14.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn13.HeaderText = "RETURN_DATE"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 125
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 80
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Prepared By"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(782, 552)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 16)
        Me.Label4.TabIndex = 924
        Me.Label4.Text = "Mail To"
        '
        'TextBoxEmailTo
        '
        Me.TextBoxEmailTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEmailTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxEmailTo.Location = New System.Drawing.Point(854, 548)
        Me.TextBoxEmailTo.Name = "TextBoxEmailTo"
        Me.TextBoxEmailTo.Size = New System.Drawing.Size(219, 20)
        Me.TextBoxEmailTo.TabIndex = 923
        '
        'ButtonSendEmail
        '
        Me.ButtonSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonSendEmail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonSendEmail.Location = New System.Drawing.Point(1079, 549)
        Me.ButtonSendEmail.Name = "ButtonSendEmail"
        Me.ButtonSendEmail.Size = New System.Drawing.Size(115, 25)
        Me.ButtonSendEmail.TabIndex = 922
        Me.ButtonSendEmail.Text = "&Send Email"
        '
        'LabelFile
        '
        Me.LabelFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFile.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LabelFile.Location = New System.Drawing.Point(781, 525)
        Me.LabelFile.Name = "LabelFile"
        Me.LabelFile.Size = New System.Drawing.Size(69, 20)
        Me.LabelFile.TabIndex = 920
        Me.LabelFile.Text = "File"
        Me.LabelFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxFile
        '
        Me.TextBoxFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFile.Location = New System.Drawing.Point(854, 525)
        Me.TextBoxFile.Name = "TextBoxFile"
        Me.TextBoxFile.Size = New System.Drawing.Size(219, 20)
        Me.TextBoxFile.TabIndex = 921
        '
        'CheckBoxAutoSend
        '
        Me.CheckBoxAutoSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoSend.AutoSize = True
        Me.CheckBoxAutoSend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxAutoSend.Location = New System.Drawing.Point(522, 574)
        Me.CheckBoxAutoSend.Name = "CheckBoxAutoSend"
        Me.CheckBoxAutoSend.Size = New System.Drawing.Size(104, 17)
        Me.CheckBoxAutoSend.TabIndex = 925
        Me.CheckBoxAutoSend.Text = "Auto Send Email"
        Me.CheckBoxAutoSend.UseVisualStyleBackColor = True
        '
        'SN
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle15
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        '
        'ProductCode
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProductCode.DefaultCellStyle = DataGridViewCellStyle16
        Me.ProductCode.HeaderText = "Code"
        Me.ProductCode.MinimumWidth = 6
        Me.ProductCode.Name = "ProductCode"
        Me.ProductCode.ReadOnly = True
        '
        'ProductCodeSearch
        '
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle17
        Me.ProductCodeSearch.HeaderText = "Search"
        Me.ProductCodeSearch.MinimumWidth = 6
        Me.ProductCodeSearch.Name = "ProductCodeSearch"
        Me.ProductCodeSearch.Width = 70
        '
        'dgvProductName
        '
        Me.dgvProductName.HeaderText = "Name"
        Me.dgvProductName.MinimumWidth = 6
        Me.dgvProductName.Name = "dgvProductName"
        Me.dgvProductName.Width = 200
        '
        'Batch
        '
        Me.Batch.HeaderText = "Batch /Lot"
        Me.Batch.MinimumWidth = 6
        Me.Batch.Name = "Batch"
        Me.Batch.ReadOnly = True
        '
        'ExpireDate
        '
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.ExpireDate.MinimumWidth = 6
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpireDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ExpireDate.Width = 90
        '
        'Requisition
        '
        Me.Requisition.HeaderText = "Requisition"
        Me.Requisition.Name = "Requisition"
        Me.Requisition.ReadOnly = True
        Me.Requisition.Width = 70
        '
        'Qty
        '
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle18
        Me.Qty.HeaderText = "Qty"
        Me.Qty.MinimumWidth = 6
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 60
        '
        'Stock
        '
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Stock.DefaultCellStyle = DataGridViewCellStyle19
        Me.Stock.HeaderText = "Stock"
        Me.Stock.MinimumWidth = 6
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        Me.Stock.Width = 60
        '
        'UnitPrice
        '
        DataGridViewCellStyle20.NullValue = Nothing
        Me.UnitPrice.DefaultCellStyle = DataGridViewCellStyle20
        Me.UnitPrice.HeaderText = "Unit (T.P.)"
        Me.UnitPrice.MinimumWidth = 6
        Me.UnitPrice.Name = "UnitPrice"
        Me.UnitPrice.Width = 70
        '
        'TotalCostPrice
        '
        Me.TotalCostPrice.HeaderText = "Total Cost"
        Me.TotalCostPrice.MinimumWidth = 6
        Me.TotalCostPrice.Name = "TotalCostPrice"
        Me.TotalCostPrice.Width = 80
        '
        'UnitSalePrice
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitSalePrice.DefaultCellStyle = DataGridViewCellStyle21
        Me.UnitSalePrice.HeaderText = "Unit (S.P.)"
        Me.UnitSalePrice.MinimumWidth = 6
        Me.UnitSalePrice.Name = "UnitSalePrice"
        Me.UnitSalePrice.ReadOnly = True
        Me.UnitSalePrice.Width = 80
        '
        'UnitVATP
        '
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitVATP.DefaultCellStyle = DataGridViewCellStyle22
        Me.UnitVATP.HeaderText = "Unit VAT /GST%"
        Me.UnitVATP.MinimumWidth = 6
        Me.UnitVATP.Name = "UnitVATP"
        Me.UnitVATP.ReadOnly = True
        Me.UnitVATP.Visible = False
        Me.UnitVATP.Width = 75
        '
        'UnitVAT
        '
        Me.UnitVAT.HeaderText = "VAT /GST"
        Me.UnitVAT.MinimumWidth = 6
        Me.UnitVAT.Name = "UnitVAT"
        Me.UnitVAT.Visible = False
        Me.UnitVAT.Width = 60
        '
        'TotalSalePrice
        '
        Me.TotalSalePrice.HeaderText = "Total (S.P.)"
        Me.TotalSalePrice.MinimumWidth = 6
        Me.TotalSalePrice.Name = "TotalSalePrice"
        Me.TotalSalePrice.Visible = False
        Me.TotalSalePrice.Width = 80
        '
        'TotalPrice
        '
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle23.NullValue = Nothing
        Me.TotalPrice.DefaultCellStyle = DataGridViewCellStyle23
        Me.TotalPrice.HeaderText = "Total (T.P.)"
        Me.TotalPrice.MinimumWidth = 6
        Me.TotalPrice.Name = "TotalPrice"
        Me.TotalPrice.ReadOnly = True
        Me.TotalPrice.Visible = False
        Me.TotalPrice.Width = 80
        '
        'ReceiveDate
        '
        Me.ReceiveDate.HeaderText = "ReceiveDate"
        Me.ReceiveDate.Name = "ReceiveDate"
        '
        'BatchQuantity
        '
        Me.BatchQuantity.HeaderText = "BatchQuantity"
        Me.BatchQuantity.Name = "BatchQuantity"
        Me.BatchQuantity.Visible = False
        '
        'BatchReceiveDate
        '
        Me.BatchReceiveDate.HeaderText = "BatchReceiveDate"
        Me.BatchReceiveDate.Name = "BatchReceiveDate"
        Me.BatchReceiveDate.ReadOnly = True
        Me.BatchReceiveDate.Visible = False
        '
        'StockOutProductTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1191, 603)
        Me.Controls.Add(Me.CheckBoxRounding)
        Me.Controls.Add(Me.CheckBoxPadPrint)
        Me.Controls.Add(Me.DataGridViewMaterialReceive)
        Me.Controls.Add(Me.TextBoxChallanNo)
        Me.Controls.Add(Me.TextBoxVATPercent)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.LabelChallanNo)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.ComboBoxTransferTo)
        Me.Controls.Add(Me.ButtonPrintBill)
        Me.Controls.Add(Me.LabelTransferTo)
        Me.Controls.Add(Me.LabelTransferBy)
        Me.Controls.Add(Me.TextBoxTransferBy)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.TextBoxRequisitionNo)
        Me.Controls.Add(Me.DateTimePickerTransferTime)
        Me.Controls.Add(Me.CheckBoxRequisitionNo)
        Me.Controls.Add(Me.DateTimePickerTransferDate)
        Me.Controls.Add(Me.LabelDeliveryOn)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.CheckBoxAutoVatP)
        Me.Controls.Add(Me.TextBoxREF_NUMBER)
        Me.Controls.Add(Me.LabelRemoveItem)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonStock)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.TextBoxTotalSalesPrice)
        Me.Controls.Add(Me.ButtonCreateDataFile)
        Me.Controls.Add(Me.DataGridViewRequisition)
        Me.Controls.Add(Me.CheckBoxIncludeDefaultVAT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBoxTransferFrom)
        Me.Controls.Add(Me.ButtonRefreshRequisition)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Controls.Add(Me.TextBoxTotalCostPrice)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxEmailTo)
        Me.Controls.Add(Me.ButtonSendEmail)
        Me.Controls.Add(Me.LabelFile)
        Me.Controls.Add(Me.TextBoxFile)
        Me.Controls.Add(Me.CheckBoxAutoSend)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "StockOutProductTransfer"
        Me.Text = "StockOutProductTransfer"
        CType(Me.DataGridViewMaterialReceive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewRequisition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
