Partial Class scm_ItemReceive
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
        Me.LabelItem = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CalendarColumn1 = New AlnoLia.CalendarColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.TextBoxGRN = New System.Windows.Forms.TextBox()
        Me.CheckBoxAlternateVat = New System.Windows.Forms.CheckBox()
        Me.TextBoxNetInvoiceAmountModified = New System.Windows.Forms.TextBox()
        Me.LabelAlternateNetAmount = New System.Windows.Forms.Label()
        Me.LabelAlternateVAT = New System.Windows.Forms.Label()
        Me.TextBoxTotalVATModified = New System.Windows.Forms.TextBox()
        Me.ButtonInvoiceNumber = New System.Windows.Forms.Button()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxReceivedBy = New System.Windows.Forms.TextBox()
        Me.LabelReceivedBy = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxItemCodeS = New System.Windows.Forms.TextBox()
        Me.CheckBoxAutoVatP = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LabelSaveAs = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ButtonSaveDraft = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelRemoveItem = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.SN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Batch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemThickness = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New AlnoLia.CalendarColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotaCostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVATP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalSalePrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxIncludeDefaultVAT = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoBatch = New System.Windows.Forms.CheckBox()
        Me.DateTimePickerDeliveryTime = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelDueDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBoxInvoiceType = New System.Windows.Forms.ComboBox()
        Me.TextBoxTotalSalePrice = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateTimePickerDueDate = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxRounding = New System.Windows.Forms.CheckBox()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.ComboBoxProductName = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSupplier = New System.Windows.Forms.ComboBox()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.TextBoxOrderNo = New System.Windows.Forms.TextBox()
        Me.DateTimePickerDeliveryDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelReceiveDate = New System.Windows.Forms.Label()
        Me.TextBoxLessDiscountAmount = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelLessDiscount = New System.Windows.Forms.Label()
        Me.TextBoxTotalVAT = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelTotalVAT = New System.Windows.Forms.Label()
        Me.TextBoxTotalTradePrice = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LabelTotalTradePrice = New System.Windows.Forms.Label()
        Me.TextBoxNetInvoiceAmount = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelNetInvoiceAmount = New System.Windows.Forms.Label()
        Me.TextBoxReceiveAt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonDraftList = New System.Windows.Forms.Button()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxBillNo = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxGateEntryNo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxDisc_Buffing = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxDisc_Milling = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxDisc_Shiving = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxDisc_Toggleing = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBoxDisc_TrackFair = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBoxDisc_Others = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonSummaryInvoice = New System.Windows.Forms.Button()
        Me.TextBoxMasterInvoiceNo = New System.Windows.Forms.TextBox()
        Me.ButtonShowMasterInvoice = New System.Windows.Forms.Button()
        Me.TextBoxPurchaseOrderNo = New System.Windows.Forms.TextBox()
        Me.TextBoxRequisitionNo = New System.Windows.Forms.TextBox()
        Me.TextBoxMRRNo = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.LabelGRN = New System.Windows.Forms.Label()
        Me.ButtonSearchPurchaseOrder = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonPOStatus = New System.Windows.Forms.Button()
        Me.ButtonItemLedgerByGroup = New System.Windows.Forms.Button()
        Me.CheckBoxSummary = New System.Windows.Forms.CheckBox()
        Me.ButtonItemLedger = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNo = New System.Windows.Forms.TextBox()
        Me.ButtonLoadFinalInvoice = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonRequisitionNo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelVerifiedBy = New System.Windows.Forms.Label()
        Me.TextBoxVerifiedBy = New System.Windows.Forms.TextBox()
        Me.LabelApprovedBy = New System.Windows.Forms.Label()
        Me.TextBoxApprovedBy = New System.Windows.Forms.TextBox()
        Me.TextBoxCharges = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxInc_Custom = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBoxInc_Port = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBoxInc_Misc = New System.Windows.Forms.TextBox()
        Me.TextBoxInc_Bank = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxInc_Transport = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxInc_CNF = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxInc_Freight = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxInc_Rework = New System.Windows.Forms.TextBox()
        Me.TextBoxInc_Insurance = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxInc_LCCom = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBoxPurchaseType = New System.Windows.Forms.ComboBox()
        Me.TextBoxLCNo = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ComboBoxForeignCurrency = New System.Windows.Forms.ComboBox()
        Me.TextBoxConversionRate = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        'LabelItem
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(134, 130)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 903
        Me.LabelItem.Text = "Item Code:"
        'DataGridViewTextBoxColumn6
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 125
        'DataGridViewTextBoxColumn5
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 125
        'DataGridViewTextBoxColumn4
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 125
        'CalendarColumn1
        Me.CalendarColumn1.HeaderText = "Expire Date"
        Me.CalendarColumn1.MinimumWidth = 6
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CalendarColumn1.Width = 125
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 125
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        'DataGridViewTextBoxColumn1
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        'DataGridViewTextBoxColumn7
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 125
        'ButtonPrintPreview
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(38, 468)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(99, 36)
        Me.ButtonPrintPreview.TabIndex = 873
        Me.ButtonPrintPreview.Text = "&Print Preview"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        'TextBoxGRN
        Me.TextBoxGRN.Enabled = False
        Me.TextBoxGRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGRN.Location = New System.Drawing.Point(1033, 84)
        Me.TextBoxGRN.Name = "TextBoxGRN"
        Me.TextBoxGRN.Size = New System.Drawing.Size(98, 23)
        Me.TextBoxGRN.TabIndex = 872
        'CheckBoxAlternateVat
        Me.CheckBoxAlternateVat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAlternateVat.AutoSize = True
        Me.CheckBoxAlternateVat.Location = New System.Drawing.Point(402, 411)
        Me.CheckBoxAlternateVat.Name = "CheckBoxAlternateVat"
        Me.CheckBoxAlternateVat.Size = New System.Drawing.Size(119, 17)
        Me.CheckBoxAlternateVat.TabIndex = 870
        Me.CheckBoxAlternateVat.Text = "Alternate VAT/GST"
        Me.CheckBoxAlternateVat.UseVisualStyleBackColor = True
        'TextBoxNetInvoiceAmountModified
        Me.TextBoxNetInvoiceAmountModified.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetInvoiceAmountModified.Enabled = False
        Me.TextBoxNetInvoiceAmountModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNetInvoiceAmountModified.Location = New System.Drawing.Point(657, 432)
        Me.TextBoxNetInvoiceAmountModified.Name = "TextBoxNetInvoiceAmountModified"
        Me.TextBoxNetInvoiceAmountModified.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxNetInvoiceAmountModified.TabIndex = 869
        Me.TextBoxNetInvoiceAmountModified.Text = "0"
        Me.TextBoxNetInvoiceAmountModified.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxNetInvoiceAmountModified.Visible = False
        'LabelAlternateNetAmount
        Me.LabelAlternateNetAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAlternateNetAmount.AutoSize = True
        Me.LabelAlternateNetAmount.Location = New System.Drawing.Point(523, 437)
        Me.LabelAlternateNetAmount.Name = "LabelAlternateNetAmount"
        Me.LabelAlternateNetAmount.Size = New System.Drawing.Size(111, 13)
        Me.LabelAlternateNetAmount.TabIndex = 868
        Me.LabelAlternateNetAmount.Text = "Alternate Net Amount:"
        Me.LabelAlternateNetAmount.Visible = False
        'LabelAlternateVAT
        Me.LabelAlternateVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAlternateVAT.AutoSize = True
        Me.LabelAlternateVAT.Location = New System.Drawing.Point(523, 413)
        Me.LabelAlternateVAT.Name = "LabelAlternateVAT"
        Me.LabelAlternateVAT.Size = New System.Drawing.Size(130, 13)
        Me.LabelAlternateVAT.TabIndex = 867
        Me.LabelAlternateVAT.Text = "Alternate Total VAT/GST:"
        Me.LabelAlternateVAT.Visible = False
        'TextBoxTotalVATModified
        Me.TextBoxTotalVATModified.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalVATModified.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalVATModified.Location = New System.Drawing.Point(657, 408)
        Me.TextBoxTotalVATModified.Name = "TextBoxTotalVATModified"
        Me.TextBoxTotalVATModified.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxTotalVATModified.TabIndex = 866
        Me.TextBoxTotalVATModified.Text = "0"
        Me.TextBoxTotalVATModified.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TextBoxTotalVATModified.Visible = False
        'ButtonInvoiceNumber
        Me.ButtonInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInvoiceNumber.ForeColor = System.Drawing.Color.Navy
        Me.ButtonInvoiceNumber.Location = New System.Drawing.Point(191, 13)
        Me.ButtonInvoiceNumber.Name = "ButtonInvoiceNumber"
        Me.ButtonInvoiceNumber.Size = New System.Drawing.Size(82, 23)
        Me.ButtonInvoiceNumber.TabIndex = 865
        Me.ButtonInvoiceNumber.Text = "Invoice No."
        Me.ButtonInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonInvoiceNumber.UseVisualStyleBackColor = True
        'TextBoxRemarks
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.Location = New System.Drawing.Point(5, 406)
        Me.TextBoxRemarks.Multiline = True
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(159, 54)
        Me.TextBoxRemarks.TabIndex = 835
        'LabelRemarks
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.Location = New System.Drawing.Point(5, 388)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(49, 13)
        Me.LabelRemarks.TabIndex = 864
        Me.LabelRemarks.Text = "Remarks"
        'TextBoxReceivedBy
        Me.TextBoxReceivedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceivedBy.Location = New System.Drawing.Point(5, 338)
        Me.TextBoxReceivedBy.Multiline = True
        Me.TextBoxReceivedBy.Name = "TextBoxReceivedBy"
        Me.TextBoxReceivedBy.Size = New System.Drawing.Size(159, 38)
        Me.TextBoxReceivedBy.TabIndex = 834
        'LabelReceivedBy
        Me.LabelReceivedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelReceivedBy.AutoSize = True
        Me.LabelReceivedBy.Location = New System.Drawing.Point(5, 319)
        Me.LabelReceivedBy.Name = "LabelReceivedBy"
        Me.LabelReceivedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelReceivedBy.TabIndex = 863
        Me.LabelReceivedBy.Text = "Received By"
        'ButtonSave
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.Navy
        Me.ButtonSave.Location = New System.Drawing.Point(945, 580)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(99, 36)
        Me.ButtonSave.TabIndex = 836
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        Me.ButtonSave.Visible = False
        'DataGridViewTextBoxColumn8
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        'TextBoxItemCodeS
        Me.TextBoxItemCodeS.AcceptsReturn = True
        Me.TextBoxItemCodeS.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCodeS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCodeS.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemCodeS.Location = New System.Drawing.Point(211, 124)
        Me.TextBoxItemCodeS.MaxLength = 100
        Me.TextBoxItemCodeS.Name = "TextBoxItemCodeS"
        Me.TextBoxItemCodeS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCodeS.Size = New System.Drawing.Size(124, 24)
        Me.TextBoxItemCodeS.TabIndex = 902
        Me.TextBoxItemCodeS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'CheckBoxAutoVatP
        Me.CheckBoxAutoVatP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoVatP.AutoSize = True
        Me.CheckBoxAutoVatP.Checked = True
        Me.CheckBoxAutoVatP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAutoVatP.Location = New System.Drawing.Point(891, 128)
        Me.CheckBoxAutoVatP.Name = "CheckBoxAutoVatP"
        Me.CheckBoxAutoVatP.Size = New System.Drawing.Size(113, 17)
        Me.CheckBoxAutoVatP.TabIndex = 901
        Me.CheckBoxAutoVatP.Text = "Auto VAT/GST(%)"
        Me.CheckBoxAutoVatP.UseVisualStyleBackColor = True
        'Label16
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(1, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1137, 2)
        Me.Label16.TabIndex = 900
        'LabelSaveAs
        Me.LabelSaveAs.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LabelSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSaveAs.ForeColor = System.Drawing.Color.Yellow
        Me.LabelSaveAs.Location = New System.Drawing.Point(401, 127)
        Me.LabelSaveAs.Name = "LabelSaveAs"
        Me.LabelSaveAs.Size = New System.Drawing.Size(76, 19)
        Me.LabelSaveAs.TabIndex = 899
        Me.LabelSaveAs.Text = "Draft"
        Me.LabelSaveAs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(343, 130)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 898
        Me.Label12.Text = "Save as:"
        'ButtonSaveDraft
        Me.ButtonSaveDraft.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSaveDraft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaveDraft.ForeColor = System.Drawing.Color.Green
        Me.ButtonSaveDraft.Location = New System.Drawing.Point(1048, 580)
        Me.ButtonSaveDraft.Name = "ButtonSaveDraft"
        Me.ButtonSaveDraft.Size = New System.Drawing.Size(99, 36)
        Me.ButtonSaveDraft.TabIndex = 897
        Me.ButtonSaveDraft.Text = "Draft Save"
        Me.ButtonSaveDraft.UseVisualStyleBackColor = True
        'Label11
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(739, 413)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 896
        Me.Label11.Text = "Total Sale Price"
        'LabelRemoveItem
        Me.LabelRemoveItem.AutoSize = True
        Me.LabelRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelRemoveItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemoveItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelRemoveItem.Location = New System.Drawing.Point(12, 130)
        Me.LabelRemoveItem.Name = "LabelRemoveItem"
        Me.LabelRemoveItem.Size = New System.Drawing.Size(81, 13)
        Me.LabelRemoveItem.TabIndex = 895
        Me.LabelRemoveItem.Text = "Remove Item"
        'DataGridView1
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SN, Me.ProductCode, Me.ProductCodeSearch, Me.dgvProductName, Me.Batch, Me.ItemThickness, Me.ItemCategory, Me.ItemGrade, Me.ExpireDate, Me.Qty, Me.dgvWeight, Me.dgvSize, Me.UnitPrice, Me.TotaCostPrice, Me.UnitSalePrice, Me.UnitVATP, Me.UnitVAT, Me.Stock, Me.TotalSalePrice, Me.TotalPrice})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(9, 151)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(1132, 251)
        Me.DataGridView1.TabIndex = 838
        'SN
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SN.DefaultCellStyle = DataGridViewCellStyle7
        Me.SN.HeaderText = "SN"
        Me.SN.MinimumWidth = 6
        Me.SN.Name = "SN"
        Me.SN.ReadOnly = True
        Me.SN.Width = 30
        'ProductCode
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProductCode.DefaultCellStyle = DataGridViewCellStyle8
        Me.ProductCode.HeaderText = "Code"
        Me.ProductCode.MinimumWidth = 6
        Me.ProductCode.Name = "ProductCode"
        Me.ProductCode.ReadOnly = True
        'ProductCodeSearch
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle9
        Me.ProductCodeSearch.HeaderText = "Search"
        Me.ProductCodeSearch.MinimumWidth = 6
        Me.ProductCodeSearch.Name = "ProductCodeSearch"
        Me.ProductCodeSearch.Visible = False
        Me.ProductCodeSearch.Width = 125
        'dgvProductName
        Me.dgvProductName.HeaderText = "Name"
        Me.dgvProductName.MinimumWidth = 6
        Me.dgvProductName.Name = "dgvProductName"
        Me.dgvProductName.Width = 200
        'Batch
        Me.Batch.HeaderText = "Batch /Lot"
        Me.Batch.MinimumWidth = 6
        Me.Batch.Name = "Batch"
        'ItemThickness
        Me.ItemThickness.HeaderText = "Thickness"
        Me.ItemThickness.Name = "ItemThickness"
        'ItemCategory
        Me.ItemCategory.HeaderText = "Category"
        Me.ItemCategory.Name = "ItemCategory"
        Me.ItemCategory.Width = 80
        'ItemGrade
        Me.ItemGrade.HeaderText = "Grade"
        Me.ItemGrade.Name = "ItemGrade"
        Me.ItemGrade.Width = 60
        'ExpireDate
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.ExpireDate.MinimumWidth = 6
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ExpireDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ExpireDate.Width = 90
        'Qty
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.NullValue = Nothing
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle10
        Me.Qty.HeaderText = "Qty"
        Me.Qty.MinimumWidth = 6
        Me.Qty.Name = "Qty"
        Me.Qty.Width = 80
        'dgvWeight
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvWeight.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvWeight.HeaderText = "Weight"
        Me.dgvWeight.Name = "dgvWeight"
        Me.dgvWeight.Width = 80
        'dgvSize
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvSize.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvSize.HeaderText = "Size"
        Me.dgvSize.Name = "dgvSize"
        Me.dgvSize.Width = 80
        'UnitPrice
        DataGridViewCellStyle13.NullValue = Nothing
        Me.UnitPrice.DefaultCellStyle = DataGridViewCellStyle13
        Me.UnitPrice.HeaderText = "Unit (T.P.)"
        Me.UnitPrice.MinimumWidth = 6
        Me.UnitPrice.Name = "UnitPrice"
        Me.UnitPrice.Width = 70
        'TotaCostPrice
        Me.TotaCostPrice.HeaderText = "Total (T.P.)"
        Me.TotaCostPrice.MinimumWidth = 6
        Me.TotaCostPrice.Name = "TotaCostPrice"
        Me.TotaCostPrice.Width = 80
        'UnitSalePrice
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitSalePrice.DefaultCellStyle = DataGridViewCellStyle14
        Me.UnitSalePrice.HeaderText = "Unit (S.P.)"
        Me.UnitSalePrice.MinimumWidth = 6
        Me.UnitSalePrice.Name = "UnitSalePrice"
        Me.UnitSalePrice.ReadOnly = True
        Me.UnitSalePrice.Width = 80
        'UnitVATP
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UnitVATP.DefaultCellStyle = DataGridViewCellStyle15
        Me.UnitVATP.HeaderText = "Unit VAT /GST%"
        Me.UnitVATP.MinimumWidth = 6
        Me.UnitVATP.Name = "UnitVATP"
        Me.UnitVATP.ReadOnly = True
        Me.UnitVATP.Width = 75
        'UnitVAT
        Me.UnitVAT.HeaderText = "VAT /GST"
        Me.UnitVAT.MinimumWidth = 6
        Me.UnitVAT.Name = "UnitVAT"
        Me.UnitVAT.Width = 60
        'Stock
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Stock.DefaultCellStyle = DataGridViewCellStyle16
        Me.Stock.HeaderText = "Stock"
        Me.Stock.MinimumWidth = 6
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        Me.Stock.Width = 60
        'TotalSalePrice
        Me.TotalSalePrice.HeaderText = "Total (S.P.)"
        Me.TotalSalePrice.MinimumWidth = 6
        Me.TotalSalePrice.Name = "TotalSalePrice"
        Me.TotalSalePrice.Width = 80
        'TotalPrice
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle17.NullValue = Nothing
        Me.TotalPrice.DefaultCellStyle = DataGridViewCellStyle17
        Me.TotalPrice.HeaderText = "Total (T.P.)"
        Me.TotalPrice.MinimumWidth = 6
        Me.TotalPrice.Name = "TotalPrice"
        Me.TotalPrice.ReadOnly = True
        Me.TotalPrice.Width = 80
        'CheckBoxIncludeDefaultVAT
        Me.CheckBoxIncludeDefaultVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxIncludeDefaultVAT.AutoSize = True
        Me.CheckBoxIncludeDefaultVAT.Location = New System.Drawing.Point(701, 128)
        Me.CheckBoxIncludeDefaultVAT.Name = "CheckBoxIncludeDefaultVAT"
        Me.CheckBoxIncludeDefaultVAT.Size = New System.Drawing.Size(186, 17)
        Me.CheckBoxIncludeDefaultVAT.TabIndex = 894
        Me.CheckBoxIncludeDefaultVAT.Text = "Include VAT/GST from item setup"
        Me.CheckBoxIncludeDefaultVAT.UseVisualStyleBackColor = True
        'CheckBoxAutoBatch
        Me.CheckBoxAutoBatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxAutoBatch.AutoSize = True
        Me.CheckBoxAutoBatch.Location = New System.Drawing.Point(618, 128)
        Me.CheckBoxAutoBatch.Name = "CheckBoxAutoBatch"
        Me.CheckBoxAutoBatch.Size = New System.Drawing.Size(79, 17)
        Me.CheckBoxAutoBatch.TabIndex = 893
        Me.CheckBoxAutoBatch.Text = "Auto Batch"
        Me.CheckBoxAutoBatch.UseVisualStyleBackColor = True
        'DateTimePickerDeliveryTime
        Me.DateTimePickerDeliveryTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerDeliveryTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDeliveryTime.Location = New System.Drawing.Point(367, 85)
        Me.DateTimePickerDeliveryTime.Name = "DateTimePickerDeliveryTime"
        Me.DateTimePickerDeliveryTime.ShowUpDown = True
        Me.DateTimePickerDeliveryTime.Size = New System.Drawing.Size(75, 20)
        Me.DateTimePickerDeliveryTime.TabIndex = 890
        'DataGridViewTextBoxColumn9
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 125
        'LabelDueDate
        Me.LabelDueDate.AutoSize = True
        Me.LabelDueDate.Location = New System.Drawing.Point(651, 62)
        Me.LabelDueDate.Name = "LabelDueDate"
        Me.LabelDueDate.Size = New System.Drawing.Size(56, 13)
        Me.LabelDueDate.TabIndex = 889
        Me.LabelDueDate.Text = "Due Date:"
        Me.LabelDueDate.Visible = False
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(449, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 887
        Me.Label7.Text = "Invoice Type:"
        'ComboBoxInvoiceType
        Me.ComboBoxInvoiceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInvoiceType.FormattingEnabled = True
        Me.ComboBoxInvoiceType.Items.AddRange(New Object() {"Cash", "Credit"})
        Me.ComboBoxInvoiceType.Location = New System.Drawing.Point(534, 58)
        Me.ComboBoxInvoiceType.Name = "ComboBoxInvoiceType"
        Me.ComboBoxInvoiceType.Size = New System.Drawing.Size(111, 21)
        Me.ComboBoxInvoiceType.TabIndex = 886
        'TextBoxTotalSalePrice
        Me.TextBoxTotalSalePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalSalePrice.Enabled = False
        Me.TextBoxTotalSalePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalSalePrice.Location = New System.Drawing.Point(826, 408)
        Me.TextBoxTotalSalePrice.Name = "TextBoxTotalSalePrice"
        Me.TextBoxTotalSalePrice.Size = New System.Drawing.Size(86, 23)
        Me.TextBoxTotalSalePrice.TabIndex = 885
        Me.TextBoxTotalSalePrice.Text = "0"
        Me.TextBoxTotalSalePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'DataGridViewTextBoxColumn11
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        'DateTimePickerDueDate
        Me.DateTimePickerDueDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDueDate.Location = New System.Drawing.Point(711, 58)
        Me.DateTimePickerDueDate.Name = "DateTimePickerDueDate"
        Me.DateTimePickerDueDate.Size = New System.Drawing.Size(103, 20)
        Me.DateTimePickerDueDate.TabIndex = 888
        Me.DateTimePickerDueDate.Visible = False
        'DataGridViewTextBoxColumn10
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        'CheckBoxRounding
        Me.CheckBoxRounding.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRounding.AutoSize = True
        Me.CheckBoxRounding.Location = New System.Drawing.Point(1065, 128)
        Me.CheckBoxRounding.Name = "CheckBoxRounding"
        Me.CheckBoxRounding.Size = New System.Drawing.Size(72, 17)
        Me.CheckBoxRounding.TabIndex = 862
        Me.CheckBoxRounding.Text = "Rounding"
        Me.CheckBoxRounding.UseVisualStyleBackColor = True
        'TextBoxVATPercent
        Me.TextBoxVATPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVATPercent.Location = New System.Drawing.Point(1005, 126)
        Me.TextBoxVATPercent.Name = "TextBoxVATPercent"
        Me.TextBoxVATPercent.Size = New System.Drawing.Size(52, 20)
        Me.TextBoxVATPercent.TabIndex = 839
        Me.TextBoxVATPercent.Text = "0"
        Me.TextBoxVATPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'ComboBoxProductName
        Me.ComboBoxProductName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxProductName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProductName.FormattingEnabled = True
        Me.ComboBoxProductName.Location = New System.Drawing.Point(13, 165)
        Me.ComboBoxProductName.Name = "ComboBoxProductName"
        Me.ComboBoxProductName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxProductName.Sorted = True
        Me.ComboBoxProductName.TabIndex = 829
        Me.ComboBoxProductName.Visible = False
        'ComboBoxSupplier
        Me.ComboBoxSupplier.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxSupplier.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxSupplier.BackColor = System.Drawing.SystemColors.Info
        Me.ComboBoxSupplier.FormattingEnabled = True
        Me.ComboBoxSupplier.Location = New System.Drawing.Point(90, 58)
        Me.ComboBoxSupplier.Name = "ComboBoxSupplier"
        Me.ComboBoxSupplier.Size = New System.Drawing.Size(352, 21)
        Me.ComboBoxSupplier.Sorted = True
        Me.ComboBoxSupplier.TabIndex = 822
        'LabelSupplier
        Me.LabelSupplier.AutoSize = True
        Me.LabelSupplier.Location = New System.Drawing.Point(9, 62)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.Size = New System.Drawing.Size(79, 13)
        Me.LabelSupplier.TabIndex = 831
        Me.LabelSupplier.Text = "Supplier Name:"
        'TextBoxInvoiceNumber
        Me.TextBoxInvoiceNumber.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(90, 84)
        Me.TextBoxInvoiceNumber.MaxLength = 35
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(119, 23)
        Me.TextBoxInvoiceNumber.TabIndex = 825
        'TextBoxOrderNo
        Me.TextBoxOrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOrderNo.Location = New System.Drawing.Point(383, 14)
        Me.TextBoxOrderNo.Name = "TextBoxOrderNo"
        Me.TextBoxOrderNo.Size = New System.Drawing.Size(105, 23)
        Me.TextBoxOrderNo.TabIndex = 826
        'DateTimePickerDeliveryDate
        Me.DateTimePickerDeliveryDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDeliveryDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDeliveryDate.Location = New System.Drawing.Point(285, 85)
        Me.DateTimePickerDeliveryDate.Name = "DateTimePickerDeliveryDate"
        Me.DateTimePickerDeliveryDate.Size = New System.Drawing.Size(80, 20)
        Me.DateTimePickerDeliveryDate.TabIndex = 827
        'LabelReceiveDate
        Me.LabelReceiveDate.AutoSize = True
        Me.LabelReceiveDate.Location = New System.Drawing.Point(215, 89)
        Me.LabelReceiveDate.Name = "LabelReceiveDate"
        Me.LabelReceiveDate.Size = New System.Drawing.Size(68, 13)
        Me.LabelReceiveDate.TabIndex = 860
        Me.LabelReceiveDate.Text = "Date && Time:"
        'TextBoxLessDiscountAmount
        Me.TextBoxLessDiscountAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxLessDiscountAmount.Enabled = False
        Me.TextBoxLessDiscountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLessDiscountAmount.Location = New System.Drawing.Point(1052, 527)
        Me.TextBoxLessDiscountAmount.Name = "TextBoxLessDiscountAmount"
        Me.TextBoxLessDiscountAmount.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxLessDiscountAmount.TabIndex = 830
        Me.TextBoxLessDiscountAmount.Text = "0"
        Me.TextBoxLessDiscountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label19
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1039, 531)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 13)
        Me.Label19.TabIndex = 859
        Me.Label19.Text = ":"
        'LabelLessDiscount
        Me.LabelLessDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLessDiscount.AutoSize = True
        Me.LabelLessDiscount.Location = New System.Drawing.Point(930, 532)
        Me.LabelLessDiscount.Name = "LabelLessDiscount"
        Me.LabelLessDiscount.Size = New System.Drawing.Size(113, 13)
        Me.LabelLessDiscount.TabIndex = 858
        Me.LabelLessDiscount.Text = "Less Discount Amount"
        'TextBoxTotalVAT
        Me.TextBoxTotalVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalVAT.Enabled = False
        Me.TextBoxTotalVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalVAT.Location = New System.Drawing.Point(1052, 432)
        Me.TextBoxTotalVAT.Name = "TextBoxTotalVAT"
        Me.TextBoxTotalVAT.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxTotalVAT.TabIndex = 857
        Me.TextBoxTotalVAT.Text = "0"
        Me.TextBoxTotalVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label21
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(1039, 437)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(10, 13)
        Me.Label21.TabIndex = 856
        Me.Label21.Text = ":"
        'LabelTotalVAT
        Me.LabelTotalVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalVAT.AutoSize = True
        Me.LabelTotalVAT.Location = New System.Drawing.Point(930, 437)
        Me.LabelTotalVAT.Name = "LabelTotalVAT"
        Me.LabelTotalVAT.Size = New System.Drawing.Size(82, 13)
        Me.LabelTotalVAT.TabIndex = 855
        Me.LabelTotalVAT.Text = "Total VAT/GST"
        'TextBoxTotalTradePrice
        Me.TextBoxTotalTradePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalTradePrice.Enabled = False
        Me.TextBoxTotalTradePrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTotalTradePrice.Location = New System.Drawing.Point(1052, 408)
        Me.TextBoxTotalTradePrice.Name = "TextBoxTotalTradePrice"
        Me.TextBoxTotalTradePrice.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxTotalTradePrice.TabIndex = 854
        Me.TextBoxTotalTradePrice.Text = "0"
        Me.TextBoxTotalTradePrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label23
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(1039, 437)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(10, 13)
        Me.Label23.TabIndex = 853
        Me.Label23.Text = ":"
        'LabelTotalTradePrice
        Me.LabelTotalTradePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalTradePrice.AutoSize = True
        Me.LabelTotalTradePrice.Location = New System.Drawing.Point(930, 413)
        Me.LabelTotalTradePrice.Name = "LabelTotalTradePrice"
        Me.LabelTotalTradePrice.Size = New System.Drawing.Size(89, 13)
        Me.LabelTotalTradePrice.TabIndex = 852
        Me.LabelTotalTradePrice.Text = "Total Trade Price"
        'TextBoxNetInvoiceAmount
        Me.TextBoxNetInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetInvoiceAmount.Enabled = False
        Me.TextBoxNetInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxNetInvoiceAmount.Location = New System.Drawing.Point(1052, 553)
        Me.TextBoxNetInvoiceAmount.Name = "TextBoxNetInvoiceAmount"
        Me.TextBoxNetInvoiceAmount.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxNetInvoiceAmount.TabIndex = 851
        Me.TextBoxNetInvoiceAmount.Text = "0"
        Me.TextBoxNetInvoiceAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label15
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(1039, 557)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 13)
        Me.Label15.TabIndex = 850
        Me.Label15.Text = ":"
        'LabelNetInvoiceAmount
        Me.LabelNetInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNetInvoiceAmount.AutoSize = True
        Me.LabelNetInvoiceAmount.Location = New System.Drawing.Point(930, 557)
        Me.LabelNetInvoiceAmount.Name = "LabelNetInvoiceAmount"
        Me.LabelNetInvoiceAmount.Size = New System.Drawing.Size(101, 13)
        Me.LabelNetInvoiceAmount.TabIndex = 849
        Me.LabelNetInvoiceAmount.Text = "Net Invoice Amount"
        'TextBoxReceiveAt
        Me.TextBoxReceiveAt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxReceiveAt.Enabled = False
        Me.TextBoxReceiveAt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReceiveAt.Location = New System.Drawing.Point(1000, 14)
        Me.TextBoxReceiveAt.Name = "TextBoxReceiveAt"
        Me.TextBoxReceiveAt.Size = New System.Drawing.Size(135, 23)
        Me.TextBoxReceiveAt.TabIndex = 905
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(919, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 904
        Me.Label1.Text = "Receiving at:"
        'ButtonDraftList
        Me.ButtonDraftList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDraftList.ForeColor = System.Drawing.Color.Black
        Me.ButtonDraftList.Location = New System.Drawing.Point(6, 100)
        Me.ButtonDraftList.Name = "ButtonDraftList"
        Me.ButtonDraftList.Size = New System.Drawing.Size(158, 27)
        Me.ButtonDraftList.TabIndex = 906
        Me.ButtonDraftList.Text = "Load Draft Invoice"
        Me.ButtonDraftList.UseVisualStyleBackColor = True
        'ButtonSearch
        Me.ButtonSearch.Location = New System.Drawing.Point(275, 13)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(107, 24)
        Me.ButtonSearch.TabIndex = 907
        Me.ButtonSearch.Text = "Order Ref. Number"
        Me.ButtonSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch.UseVisualStyleBackColor = True
        'DateTimePickerDateTo
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(90, 26)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePickerDateTo.TabIndex = 910
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 911
        Me.Label4.Text = "Date To"
        'DateTimePickerDateFrom
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(90, 4)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(97, 20)
        Me.DateTimePickerDateFrom.TabIndex = 908
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 909
        Me.Label6.Text = "Date From"
        'TextBoxBillNo
        Me.TextBoxBillNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBillNo.Location = New System.Drawing.Point(1033, 59)
        Me.TextBoxBillNo.Name = "TextBoxBillNo"
        Me.TextBoxBillNo.Size = New System.Drawing.Size(98, 23)
        Me.TextBoxBillNo.TabIndex = 914
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(989, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 912
        Me.Label13.Text = "Bill No."
        'TextBoxGateEntryNo
        Me.TextBoxGateEntryNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGateEntryNo.Location = New System.Drawing.Point(906, 87)
        Me.TextBoxGateEntryNo.Name = "TextBoxGateEntryNo"
        Me.TextBoxGateEntryNo.Size = New System.Drawing.Size(78, 23)
        Me.TextBoxGateEntryNo.TabIndex = 917
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(824, 92)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 915
        Me.Label17.Text = "Gate Entry No."
        'TextBoxDisc_Buffing
        Me.TextBoxDisc_Buffing.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDisc_Buffing.Location = New System.Drawing.Point(217, 13)
        Me.TextBoxDisc_Buffing.Name = "TextBoxDisc_Buffing"
        Me.TextBoxDisc_Buffing.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxDisc_Buffing.TabIndex = 919
        Me.TextBoxDisc_Buffing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(154, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 13)
        Me.Label18.TabIndex = 918
        Me.Label18.Text = "Buffing"
        'TextBoxDisc_Milling
        Me.TextBoxDisc_Milling.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDisc_Milling.Location = New System.Drawing.Point(339, 13)
        Me.TextBoxDisc_Milling.Name = "TextBoxDisc_Milling"
        Me.TextBoxDisc_Milling.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxDisc_Milling.TabIndex = 921
        Me.TextBoxDisc_Milling.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(302, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 13)
        Me.Label20.TabIndex = 920
        Me.Label20.Text = "Milling"
        'TextBoxDisc_Shiving
        Me.TextBoxDisc_Shiving.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDisc_Shiving.Location = New System.Drawing.Point(474, 13)
        Me.TextBoxDisc_Shiving.Name = "TextBoxDisc_Shiving"
        Me.TextBoxDisc_Shiving.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxDisc_Shiving.TabIndex = 923
        Me.TextBoxDisc_Shiving.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(424, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(42, 13)
        Me.Label22.TabIndex = 922
        Me.Label22.Text = "Shiving"
        'TextBoxDisc_Toggleing
        Me.TextBoxDisc_Toggleing.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDisc_Toggleing.Location = New System.Drawing.Point(635, 13)
        Me.TextBoxDisc_Toggleing.Name = "TextBoxDisc_Toggleing"
        Me.TextBoxDisc_Toggleing.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxDisc_Toggleing.TabIndex = 925
        Me.TextBoxDisc_Toggleing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(559, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(54, 13)
        Me.Label24.TabIndex = 924
        Me.Label24.Text = "Toggleing"
        'TextBoxDisc_TrackFair
        Me.TextBoxDisc_TrackFair.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDisc_TrackFair.Location = New System.Drawing.Point(69, 13)
        Me.TextBoxDisc_TrackFair.Name = "TextBoxDisc_TrackFair"
        Me.TextBoxDisc_TrackFair.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxDisc_TrackFair.TabIndex = 927
        Me.TextBoxDisc_TrackFair.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(4, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 13)
        Me.Label26.TabIndex = 926
        Me.Label26.Text = "Truck Fare"
        'TextBoxDisc_Others
        Me.TextBoxDisc_Others.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDisc_Others.Location = New System.Drawing.Point(772, 13)
        Me.TextBoxDisc_Others.Name = "TextBoxDisc_Others"
        Me.TextBoxDisc_Others.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxDisc_Others.TabIndex = 929
        Me.TextBoxDisc_Others.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(720, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(38, 13)
        Me.Label27.TabIndex = 928
        Me.Label27.Text = "Others"
        'GroupBox1
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Teal
        Me.GroupBox1.Controls.Add(Me.ButtonSummaryInvoice)
        Me.GroupBox1.Controls.Add(Me.TextBoxMasterInvoiceNo)
        Me.GroupBox1.Controls.Add(Me.ButtonShowMasterInvoice)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(1143, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 110)
        Me.GroupBox1.TabIndex = 930
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Master Invoice"
        'ButtonSummaryInvoice
        Me.ButtonSummaryInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSummaryInvoice.ForeColor = System.Drawing.Color.Black
        Me.ButtonSummaryInvoice.Location = New System.Drawing.Point(37, 72)
        Me.ButtonSummaryInvoice.Name = "ButtonSummaryInvoice"
        Me.ButtonSummaryInvoice.Size = New System.Drawing.Size(115, 23)
        Me.ButtonSummaryInvoice.TabIndex = 829
        Me.ButtonSummaryInvoice.Text = "Show Summary"
        Me.ButtonSummaryInvoice.UseVisualStyleBackColor = True
        'TextBoxMasterInvoiceNo
        Me.TextBoxMasterInvoiceNo.Location = New System.Drawing.Point(36, 24)
        Me.TextBoxMasterInvoiceNo.Name = "TextBoxMasterInvoiceNo"
        Me.TextBoxMasterInvoiceNo.Size = New System.Drawing.Size(115, 21)
        Me.TextBoxMasterInvoiceNo.TabIndex = 825
        'ButtonShowMasterInvoice
        Me.ButtonShowMasterInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonShowMasterInvoice.ForeColor = System.Drawing.Color.Black
        Me.ButtonShowMasterInvoice.Location = New System.Drawing.Point(36, 48)
        Me.ButtonShowMasterInvoice.Name = "ButtonShowMasterInvoice"
        Me.ButtonShowMasterInvoice.Size = New System.Drawing.Size(115, 23)
        Me.ButtonShowMasterInvoice.TabIndex = 828
        Me.ButtonShowMasterInvoice.Text = "Show Invoice"
        Me.ButtonShowMasterInvoice.UseVisualStyleBackColor = True
        'TextBoxPurchaseOrderNo
        Me.TextBoxPurchaseOrderNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPurchaseOrderNo.Location = New System.Drawing.Point(603, 14)
        Me.TextBoxPurchaseOrderNo.Name = "TextBoxPurchaseOrderNo"
        Me.TextBoxPurchaseOrderNo.Size = New System.Drawing.Size(99, 23)
        Me.TextBoxPurchaseOrderNo.TabIndex = 933
        'TextBoxRequisitionNo
        Me.TextBoxRequisitionNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRequisitionNo.Location = New System.Drawing.Point(814, 14)
        Me.TextBoxRequisitionNo.Name = "TextBoxRequisitionNo"
        Me.TextBoxRequisitionNo.Size = New System.Drawing.Size(103, 23)
        Me.TextBoxRequisitionNo.TabIndex = 936
        'TextBoxMRRNo
        Me.TextBoxMRRNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxMRRNo.Location = New System.Drawing.Point(906, 59)
        Me.TextBoxMRRNo.Name = "TextBoxMRRNo"
        Me.TextBoxMRRNo.Size = New System.Drawing.Size(78, 23)
        Me.TextBoxMRRNo.TabIndex = 939
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(846, 64)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 13)
        Me.Label33.TabIndex = 937
        Me.Label33.Text = "MRR No.:"
        'LabelGRN
        Me.LabelGRN.AutoSize = True
        Me.LabelGRN.Location = New System.Drawing.Point(992, 89)
        Me.LabelGRN.Name = "LabelGRN"
        Me.LabelGRN.Size = New System.Drawing.Size(37, 13)
        Me.LabelGRN.TabIndex = 871
        Me.LabelGRN.Text = "GRN :"
        'ButtonSearchPurchaseOrder
        Me.ButtonSearchPurchaseOrder.Location = New System.Drawing.Point(490, 13)
        Me.ButtonSearchPurchaseOrder.Name = "ButtonSearchPurchaseOrder"
        Me.ButtonSearchPurchaseOrder.Size = New System.Drawing.Size(111, 24)
        Me.ButtonSearchPurchaseOrder.TabIndex = 940
        Me.ButtonSearchPurchaseOrder.Text = "Purchase Order No."
        Me.ButtonSearchPurchaseOrder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearchPurchaseOrder.UseVisualStyleBackColor = True
        'GroupBox2
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.PowderBlue
        Me.GroupBox2.Controls.Add(Me.ButtonPOStatus)
        Me.GroupBox2.Controls.Add(Me.ButtonItemLedgerByGroup)
        Me.GroupBox2.Controls.Add(Me.CheckBoxSummary)
        Me.GroupBox2.Controls.Add(Me.ButtonItemLedger)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.TextBoxInvoiceNo)
        Me.GroupBox2.Controls.Add(Me.ButtonLoadFinalInvoice)
        Me.GroupBox2.Controls.Add(Me.DTPTo)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.DTPFrom)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.ButtonClear)
        Me.GroupBox2.Controls.Add(Me.ButtonPrintPreview)
        Me.GroupBox2.Controls.Add(Me.ButtonDraftList)
        Me.GroupBox2.Controls.Add(Me.LabelReceivedBy)
        Me.GroupBox2.Controls.Add(Me.TextBoxReceivedBy)
        Me.GroupBox2.Controls.Add(Me.LabelRemarks)
        Me.GroupBox2.Controls.Add(Me.TextBoxRemarks)
        Me.GroupBox2.Location = New System.Drawing.Point(1145, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(171, 507)
        Me.GroupBox2.TabIndex = 1033
        Me.GroupBox2.TabStop = False
        'ButtonPOStatus
        Me.ButtonPOStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPOStatus.ForeColor = System.Drawing.Color.Green
        Me.ButtonPOStatus.Location = New System.Drawing.Point(11, 264)
        Me.ButtonPOStatus.Name = "ButtonPOStatus"
        Me.ButtonPOStatus.Size = New System.Drawing.Size(155, 25)
        Me.ButtonPOStatus.TabIndex = 1001
        Me.ButtonPOStatus.Text = "PO Status"
        Me.ButtonPOStatus.UseVisualStyleBackColor = True
        'ButtonItemLedgerByGroup
        Me.ButtonItemLedgerByGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonItemLedgerByGroup.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemLedgerByGroup.Location = New System.Drawing.Point(38, 233)
        Me.ButtonItemLedgerByGroup.Name = "ButtonItemLedgerByGroup"
        Me.ButtonItemLedgerByGroup.Size = New System.Drawing.Size(128, 27)
        Me.ButtonItemLedgerByGroup.TabIndex = 1000
        Me.ButtonItemLedgerByGroup.Text = "Item Ledger By Group"
        Me.ButtonItemLedgerByGroup.UseVisualStyleBackColor = True
        'CheckBoxSummary
        Me.CheckBoxSummary.AutoSize = True
        Me.CheckBoxSummary.Location = New System.Drawing.Point(9, 210)
        Me.CheckBoxSummary.Name = "CheckBoxSummary"
        Me.CheckBoxSummary.Size = New System.Drawing.Size(69, 17)
        Me.CheckBoxSummary.TabIndex = 999
        Me.CheckBoxSummary.Text = "Summary"
        Me.CheckBoxSummary.UseVisualStyleBackColor = True
        'ButtonItemLedger
        Me.ButtonItemLedger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonItemLedger.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemLedger.Location = New System.Drawing.Point(80, 204)
        Me.ButtonItemLedger.Name = "ButtonItemLedger"
        Me.ButtonItemLedger.Size = New System.Drawing.Size(86, 27)
        Me.ButtonItemLedger.TabIndex = 998
        Me.ButtonItemLedger.Text = "Item Ledger"
        Me.ButtonItemLedger.UseVisualStyleBackColor = True
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 997
        Me.Label14.Text = "Invoice Number:"
        'TextBoxInvoiceNo
        Me.TextBoxInvoiceNo.BackColor = System.Drawing.Color.White
        Me.TextBoxInvoiceNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInvoiceNo.Location = New System.Drawing.Point(6, 177)
        Me.TextBoxInvoiceNo.MaxLength = 35
        Me.TextBoxInvoiceNo.Name = "TextBoxInvoiceNo"
        Me.TextBoxInvoiceNo.Size = New System.Drawing.Size(159, 23)
        Me.TextBoxInvoiceNo.TabIndex = 996
        'ButtonLoadFinalInvoice
        Me.ButtonLoadFinalInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLoadFinalInvoice.ForeColor = System.Drawing.Color.Black
        Me.ButtonLoadFinalInvoice.Location = New System.Drawing.Point(6, 129)
        Me.ButtonLoadFinalInvoice.Name = "ButtonLoadFinalInvoice"
        Me.ButtonLoadFinalInvoice.Size = New System.Drawing.Size(158, 27)
        Me.ButtonLoadFinalInvoice.TabIndex = 995
        Me.ButtonLoadFinalInvoice.Text = "Load Final Invoice"
        Me.ButtonLoadFinalInvoice.UseVisualStyleBackColor = True
        'DTPTo
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(62, 73)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(102, 20)
        Me.DTPTo.TabIndex = 993
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 994
        Me.Label2.Text = "Date To"
        'DTPFrom
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(62, 49)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(102, 20)
        Me.DTPFrom.TabIndex = 991
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 992
        Me.Label9.Text = "Date From"
        'ButtonClear
        Me.ButtonClear.Location = New System.Drawing.Point(2, 10)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(165, 30)
        Me.ButtonClear.TabIndex = 730
        Me.ButtonClear.Text = "&Clear All"
        Me.ButtonClear.UseVisualStyleBackColor = True
        'GroupBox3
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.PowderBlue
        Me.GroupBox3.Controls.Add(Me.ButtonRequisitionNo)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.ButtonSearchPurchaseOrder)
        Me.GroupBox3.Controls.Add(Me.TextBoxOrderNo)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.TextBoxRequisitionNo)
        Me.GroupBox3.Controls.Add(Me.TextBoxReceiveAt)
        Me.GroupBox3.Controls.Add(Me.ButtonSearch)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerDateFrom)
        Me.GroupBox3.Controls.Add(Me.TextBoxPurchaseOrderNo)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.DateTimePickerDateTo)
        Me.GroupBox3.Controls.Add(Me.ButtonInvoiceNumber)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1140, 51)
        Me.GroupBox3.TabIndex = 1034
        Me.GroupBox3.TabStop = False
        'ButtonRequisitionNo
        Me.ButtonRequisitionNo.Location = New System.Drawing.Point(704, 13)
        Me.ButtonRequisitionNo.Name = "ButtonRequisitionNo"
        Me.ButtonRequisitionNo.Size = New System.Drawing.Size(108, 24)
        Me.ButtonRequisitionNo.TabIndex = 941
        Me.ButtonRequisitionNo.Text = "Requisition Number"
        Me.ButtonRequisitionNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonRequisitionNo.UseVisualStyleBackColor = True
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 1035
        Me.Label3.Text = "Invoice No.:"
        'LabelVerifiedBy
        Me.LabelVerifiedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelVerifiedBy.AutoSize = True
        Me.LabelVerifiedBy.Location = New System.Drawing.Point(374, 574)
        Me.LabelVerifiedBy.Name = "LabelVerifiedBy"
        Me.LabelVerifiedBy.Size = New System.Drawing.Size(57, 13)
        Me.LabelVerifiedBy.TabIndex = 1037
        Me.LabelVerifiedBy.Text = "Verified By"
        Me.LabelVerifiedBy.Visible = False
        'TextBoxVerifiedBy
        Me.TextBoxVerifiedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVerifiedBy.Location = New System.Drawing.Point(448, 574)
        Me.TextBoxVerifiedBy.Multiline = True
        Me.TextBoxVerifiedBy.Name = "TextBoxVerifiedBy"
        Me.TextBoxVerifiedBy.Size = New System.Drawing.Size(179, 40)
        Me.TextBoxVerifiedBy.TabIndex = 1036
        Me.TextBoxVerifiedBy.Visible = False
        'LabelApprovedBy
        Me.LabelApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelApprovedBy.AutoSize = True
        Me.LabelApprovedBy.Location = New System.Drawing.Point(637, 574)
        Me.LabelApprovedBy.Name = "LabelApprovedBy"
        Me.LabelApprovedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelApprovedBy.TabIndex = 1039
        Me.LabelApprovedBy.Text = "Approved By"
        Me.LabelApprovedBy.Visible = False
        'TextBoxApprovedBy
        Me.TextBoxApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxApprovedBy.Location = New System.Drawing.Point(711, 574)
        Me.TextBoxApprovedBy.Multiline = True
        Me.TextBoxApprovedBy.Name = "TextBoxApprovedBy"
        Me.TextBoxApprovedBy.Size = New System.Drawing.Size(179, 40)
        Me.TextBoxApprovedBy.TabIndex = 1038
        Me.TextBoxApprovedBy.Visible = False
        'TextBoxCharges
        Me.TextBoxCharges.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCharges.Enabled = False
        Me.TextBoxCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCharges.Location = New System.Drawing.Point(1051, 482)
        Me.TextBoxCharges.Name = "TextBoxCharges"
        Me.TextBoxCharges.Size = New System.Drawing.Size(89, 23)
        Me.TextBoxCharges.TabIndex = 1040
        Me.TextBoxCharges.Text = "0"
        Me.TextBoxCharges.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label5
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1038, 486)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 13)
        Me.Label5.TabIndex = 1042
        Me.Label5.Text = ":"
        'Label8
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(930, 487)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 1041
        Me.Label8.Text = "Charges"
        'GroupBox4
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.TextBoxDisc_Buffing)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.TextBoxDisc_Milling)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.TextBoxDisc_Shiving)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.TextBoxDisc_Toggleing)
        Me.GroupBox4.Controls.Add(Me.TextBoxDisc_TrackFair)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.TextBoxDisc_Others)
        Me.GroupBox4.Location = New System.Drawing.Point(52, 520)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(870, 43)
        Me.GroupBox4.TabIndex = 1043
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Deduction"
        'GroupBox5
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_Custom)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_Port)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_Misc)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_Bank)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_Transport)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_CNF)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_Freight)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_Rework)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_Insurance)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.TextBoxInc_LCCom)
        Me.GroupBox5.Location = New System.Drawing.Point(52, 455)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(870, 63)
        Me.GroupBox5.TabIndex = 1044
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Inclusion"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 42)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 13)
        Me.Label32.TabIndex = 938
        Me.Label32.Text = "Bank"
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(154, 42)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, 13)
        Me.Label34.TabIndex = 930
        Me.Label34.Text = "Custom"
        'TextBoxInc_Custom
        Me.TextBoxInc_Custom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_Custom.Location = New System.Drawing.Point(217, 37)
        Me.TextBoxInc_Custom.Name = "TextBoxInc_Custom"
        Me.TextBoxInc_Custom.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_Custom.TabIndex = 931
        Me.TextBoxInc_Custom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(302, 42)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 13)
        Me.Label35.TabIndex = 932
        Me.Label35.Text = "Port"
        'TextBoxInc_Port
        Me.TextBoxInc_Port.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_Port.Location = New System.Drawing.Point(339, 37)
        Me.TextBoxInc_Port.Name = "TextBoxInc_Port"
        Me.TextBoxInc_Port.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_Port.TabIndex = 933
        Me.TextBoxInc_Port.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(424, 42)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 13)
        Me.Label36.TabIndex = 934
        Me.Label36.Text = "Misc"
        'TextBoxInc_Misc
        Me.TextBoxInc_Misc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_Misc.Location = New System.Drawing.Point(474, 37)
        Me.TextBoxInc_Misc.Name = "TextBoxInc_Misc"
        Me.TextBoxInc_Misc.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_Misc.TabIndex = 935
        Me.TextBoxInc_Misc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxInc_Bank
        Me.TextBoxInc_Bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_Bank.Location = New System.Drawing.Point(69, 37)
        Me.TextBoxInc_Bank.Name = "TextBoxInc_Bank"
        Me.TextBoxInc_Bank.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_Bank.TabIndex = 939
        Me.TextBoxInc_Bank.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 926
        Me.Label10.Text = "Insurance"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(154, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 13)
        Me.Label25.TabIndex = 918
        Me.Label25.Text = "Transport"
        'TextBoxInc_Transport
        Me.TextBoxInc_Transport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_Transport.Location = New System.Drawing.Point(217, 12)
        Me.TextBoxInc_Transport.Name = "TextBoxInc_Transport"
        Me.TextBoxInc_Transport.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_Transport.TabIndex = 919
        Me.TextBoxInc_Transport.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(302, 17)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(26, 13)
        Me.Label28.TabIndex = 920
        Me.Label28.Text = "C&&F"
        'TextBoxInc_CNF
        Me.TextBoxInc_CNF.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_CNF.Location = New System.Drawing.Point(339, 12)
        Me.TextBoxInc_CNF.Name = "TextBoxInc_CNF"
        Me.TextBoxInc_CNF.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_CNF.TabIndex = 921
        Me.TextBoxInc_CNF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(424, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(39, 13)
        Me.Label29.TabIndex = 922
        Me.Label29.Text = "Freight"
        'TextBoxInc_Freight
        Me.TextBoxInc_Freight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_Freight.Location = New System.Drawing.Point(474, 12)
        Me.TextBoxInc_Freight.Name = "TextBoxInc_Freight"
        Me.TextBoxInc_Freight.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_Freight.TabIndex = 923
        Me.TextBoxInc_Freight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(559, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 13)
        Me.Label30.TabIndex = 924
        Me.Label30.Text = "Rework"
        'TextBoxInc_Rework
        Me.TextBoxInc_Rework.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_Rework.Location = New System.Drawing.Point(635, 12)
        Me.TextBoxInc_Rework.Name = "TextBoxInc_Rework"
        Me.TextBoxInc_Rework.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_Rework.TabIndex = 925
        Me.TextBoxInc_Rework.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBoxInc_Insurance
        Me.TextBoxInc_Insurance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_Insurance.Location = New System.Drawing.Point(69, 12)
        Me.TextBoxInc_Insurance.Name = "TextBoxInc_Insurance"
        Me.TextBoxInc_Insurance.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_Insurance.TabIndex = 927
        Me.TextBoxInc_Insurance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(720, 17)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 13)
        Me.Label31.TabIndex = 928
        Me.Label31.Text = "LCCom"
        'TextBoxInc_LCCom
        Me.TextBoxInc_LCCom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInc_LCCom.Location = New System.Drawing.Point(772, 12)
        Me.TextBoxInc_LCCom.Name = "TextBoxInc_LCCom"
        Me.TextBoxInc_LCCom.Size = New System.Drawing.Size(74, 23)
        Me.TextBoxInc_LCCom.TabIndex = 929
        Me.TextBoxInc_LCCom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(449, 91)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(82, 13)
        Me.Label37.TabIndex = 1046
        Me.Label37.Text = "Purchase Type:"
        'ComboBoxPurchaseType
        Me.ComboBoxPurchaseType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPurchaseType.FormattingEnabled = True
        Me.ComboBoxPurchaseType.Items.AddRange(New Object() {"Local", "Foreign"})
        Me.ComboBoxPurchaseType.Location = New System.Drawing.Point(534, 87)
        Me.ComboBoxPurchaseType.Name = "ComboBoxPurchaseType"
        Me.ComboBoxPurchaseType.Size = New System.Drawing.Size(111, 21)
        Me.ComboBoxPurchaseType.TabIndex = 1045
        'TextBoxLCNo
        Me.TextBoxLCNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLCNo.Location = New System.Drawing.Point(711, 86)
        Me.TextBoxLCNo.Name = "TextBoxLCNo"
        Me.TextBoxLCNo.Size = New System.Drawing.Size(103, 23)
        Me.TextBoxLCNo.TabIndex = 1048
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(651, 91)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(43, 13)
        Me.Label38.TabIndex = 1047
        Me.Label38.Text = "LC No.:"
        'Label39
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 411)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(87, 13)
        Me.Label39.TabIndex = 1050
        Me.Label39.Text = "Foreign Currency"
        'ComboBoxForeignCurrency
        Me.ComboBoxForeignCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxForeignCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxForeignCurrency.FormattingEnabled = True
        Me.ComboBoxForeignCurrency.Items.AddRange(New Object() {"USD"})
        Me.ComboBoxForeignCurrency.Location = New System.Drawing.Point(102, 407)
        Me.ComboBoxForeignCurrency.Name = "ComboBoxForeignCurrency"
        Me.ComboBoxForeignCurrency.Size = New System.Drawing.Size(111, 21)
        Me.ComboBoxForeignCurrency.TabIndex = 1049
        'TextBoxConversionRate
        Me.TextBoxConversionRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxConversionRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxConversionRate.Location = New System.Drawing.Point(325, 407)
        Me.TextBoxConversionRate.Name = "TextBoxConversionRate"
        Me.TextBoxConversionRate.Size = New System.Drawing.Size(55, 23)
        Me.TextBoxConversionRate.TabIndex = 1052
        'Label40
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(222, 412)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(89, 13)
        Me.Label40.TabIndex = 1051
        Me.Label40.Text = "Conversion Rate:"
        'scm_ItemReceive
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1320, 621)
        Me.Controls.Add(Me.TextBoxConversionRate)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.ComboBoxForeignCurrency)
        Me.Controls.Add(Me.TextBoxLCNo)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.ComboBoxPurchaseType)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.TextBoxCharges)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.LabelApprovedBy)
        Me.Controls.Add(Me.TextBoxApprovedBy)
        Me.Controls.Add(Me.LabelVerifiedBy)
        Me.Controls.Add(Me.TextBoxVerifiedBy)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBoxMRRNo)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBoxGateEntryNo)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBoxBillNo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.TextBoxGRN)
        Me.Controls.Add(Me.LabelGRN)
        Me.Controls.Add(Me.CheckBoxAlternateVat)
        Me.Controls.Add(Me.TextBoxNetInvoiceAmountModified)
        Me.Controls.Add(Me.LabelAlternateNetAmount)
        Me.Controls.Add(Me.LabelAlternateVAT)
        Me.Controls.Add(Me.TextBoxTotalVATModified)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.TextBoxItemCodeS)
        Me.Controls.Add(Me.CheckBoxAutoVatP)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LabelSaveAs)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ButtonSaveDraft)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LabelRemoveItem)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.CheckBoxIncludeDefaultVAT)
        Me.Controls.Add(Me.CheckBoxAutoBatch)
        Me.Controls.Add(Me.DateTimePickerDeliveryTime)
        Me.Controls.Add(Me.LabelDueDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboBoxInvoiceType)
        Me.Controls.Add(Me.TextBoxTotalSalePrice)
        Me.Controls.Add(Me.DateTimePickerDueDate)
        Me.Controls.Add(Me.CheckBoxRounding)
        Me.Controls.Add(Me.TextBoxVATPercent)
        Me.Controls.Add(Me.ComboBoxProductName)
        Me.Controls.Add(Me.ComboBoxSupplier)
        Me.Controls.Add(Me.LabelSupplier)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.DateTimePickerDeliveryDate)
        Me.Controls.Add(Me.LabelReceiveDate)
        Me.Controls.Add(Me.TextBoxLessDiscountAmount)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.LabelLessDiscount)
        Me.Controls.Add(Me.TextBoxTotalVAT)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.LabelTotalVAT)
        Me.Controls.Add(Me.TextBoxTotalTradePrice)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.LabelTotalTradePrice)
        Me.Controls.Add(Me.TextBoxNetInvoiceAmount)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LabelNetInvoiceAmount)
        Me.Name = "scm_ItemReceive"
        Me.Text = "Item Receive"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
