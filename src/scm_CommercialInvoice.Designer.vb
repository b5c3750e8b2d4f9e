Partial Class scm_CommercialInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As DataGridViewCellStyle = New DataGridViewCellStyle()
        ButtonProductionScheduleNo = New Button()
        ComboBoxCustomer = New ComboBox()
        Label8 = New Label()
        TextBoxProductionScheduleNo = New TextBox()
        GroupBox2 = New GroupBox()
        Label1 = New Label()
        DateTimePickerDateFrom = New DateTimePicker()
        Label2 = New Label()
        DateTimePickerDateTo = New DateTimePicker()
        Label11 = New Label()
        DTPTo = New DateTimePicker()
        Label23 = New Label()
        DTPFrom = New DateTimePicker()
        GroupBox1 = New GroupBox()
        ButtonProformaInvoice = New Button()
        ButtonExportInExcel = New Button()
        ButtonPackingList = New Button()
        Label4 = New Label()
        ComboBoxFormat = New ComboBox()
        CheckBoxPadPrint = New CheckBox()
        Label24 = New Label()
        ButtonPrintPreview = New Button()
        LabelNote = New Label()
        TextBoxInvoiceNote = New TextBox()
        ButtonClear = New Button()
        LabelRequisitionNumber = New Label()
        TextBoxInvoiceNumber = New TextBox()
        ButtonSearch = New Button()
        ButtonSave = New Button()
        ButtonUpdate = New Button()
        TextBoxBuyerAddress = New TextBox()
        DateTimePickerInvoiceDate = New DateTimePicker()
        ComboBoxProductName = New ComboBox()
        LabelAddress = New Label()
        DataGridView1 = New DataGridView()
        LabelRequisitionDate = New Label()
        TextBoxSCNo = New TextBox()
        Label6 = New Label()
        DateTimePickerSCDate = New DateTimePicker()
        Label7 = New Label()
        DateTimePickerEXPDate = New DateTimePicker()
        Label12 = New Label()
        TextBoxExpNo = New TextBox()
        Label13 = New Label()
        ComboBoxExporterBankName = New ComboBox()
        Label3 = New Label()
        TextBoxExporterBankDetails = New TextBox()
        TextBoxInvoiceOf = New TextBox()
        Label9 = New Label()
        ComboBoxPortOfLoading = New ComboBox()
        Label10 = New Label()
        ComboBoxPortOfDelivery = New ComboBox()
        Label14 = New Label()
        ComboBoxShippedBy = New ComboBox()
        Label15 = New Label()
        Label16 = New Label()
        TextBoxGoodsSize = New TextBox()
        TextBoxGoodsDescription = New TextBox()
        Label17 = New Label()
        ComboBoxConsignee = New ComboBox()
        Label18 = New Label()
        TextBoxConsigneeAddress = New TextBox()
        Label19 = New Label()
        TextBoxNotifyPartyAddress = New TextBox()
        Label20 = New Label()
        ComboBoxNotifyParty = New ComboBox()
        Label21 = New Label()
        TextBoxInvoiceTotal = New TextBox()
        Label22 = New Label()
        ComboBoxInvoiceCurrency = New ComboBox()
        Label25 = New Label()
        TextBoxTradeTerms = New TextBox()
        Label26 = New Label()
        TextBoxPaymentTerms = New TextBox()
        Label27 = New Label()
        TextBoxHSCode = New TextBox()
        Label28 = New Label()
        TextBoxTotalQuantity = New TextBox()
        Label29 = New Label()
        ComboBoxQuantityUnit = New ComboBox()
        TextBoxTotalGrossWeight = New TextBox()
        Label31 = New Label()
        TextBoxTotalNetWeight = New TextBox()
        Label32 = New Label()
        ComboBoxGrossWeightUnit = New ComboBox()
        ComboBoxNetWeightUnit = New ComboBox()
        ComboBoxCartonUnit = New ComboBox()
        TextBoxTotalCarton = New TextBox()
        Label30 = New Label()
        DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn15 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn16 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn17 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn18 = New DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn19 = New DataGridViewTextBoxColumn()
        LabelRemoveItem = New Label()
        DateTimePickerLCDate = New DateTimePicker()
        Label5 = New Label()
        TextBoxLCNo = New TextBox()
        Label33 = New Label()
        DateTimePickerShipmentDate = New DateTimePicker()
        Label34 = New Label()
        TextBoxShipperContactPerson = New TextBox()
        Label35 = New Label()
        TextBoxBuyerContactPerson = New TextBox()
        Label36 = New Label()
        Label37 = New Label()
        TextBoxShipmentTerms = New TextBox()
        Label38 = New Label()
        TextBoxPartialShipment = New TextBox()
        Label39 = New Label()
        TextBoxTolarence = New TextBox()
        Label40 = New Label()
        TextBoxExporterBankSwiftCode = New TextBox()
        Label41 = New Label()
        TextBoxUpdateFor = New TextBox()
        Label42 = New Label()
        SLNo = New DataGridViewTextBoxColumn()
        PlanNo = New DataGridViewTextBoxColumn()
        StyleNo = New DataGridViewTextBoxColumn()
        StyleSize = New DataGridViewTextBoxColumn()
        ContractNo = New DataGridViewTextBoxColumn()
        ItemName = New DataGridViewTextBoxColumn()
        PONo = New DataGridViewTextBoxColumn()
        Quantity = New DataGridViewTextBoxColumn()
        UnitPrice = New DataGridViewTextBoxColumn()
        TotalPrice = New DataGridViewTextBoxColumn()
        CartonNo = New DataGridViewTextBoxColumn()
        CTN = New DataGridViewTextBoxColumn()
        CBM = New DataGridViewTextBoxColumn()
        GrossWeight = New DataGridViewTextBoxColumn()
        NetWeight = New DataGridViewTextBoxColumn()
        Length = New DataGridViewTextBoxColumn()
        dgvWidth = New DataGridViewTextBoxColumn()
        dgvHeight = New DataGridViewTextBoxColumn()
        BuyerProposedDeliveryDate = New DataGridViewTextBoxColumn()
        GroupBox2.SuspendLayout()
        GroupBox1.SuspendLayout()
        CType(DataGridView1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' ButtonProductionScheduleNo
        ' 
        ButtonProductionScheduleNo.Location = New Point(447, 15)
        ButtonProductionScheduleNo.Name = "ButtonProductionScheduleNo"
        ButtonProductionScheduleNo.Size = New Size(50, 22)
        ButtonProductionScheduleNo.TabIndex = 967
        ButtonProductionScheduleNo.Text = "Search"
        ButtonProductionScheduleNo.TextAlign = ContentAlignment.MiddleLeft
        ButtonProductionScheduleNo.UseVisualStyleBackColor = True
        ' 
        ' ComboBoxCustomer
        ' 
        ComboBoxCustomer.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxCustomer.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxCustomer.FormattingEnabled = True
        ComboBoxCustomer.Location = New Point(90, 61)
        ComboBoxCustomer.Name = "ComboBoxCustomer"
        ComboBoxCustomer.Size = New Size(292, 21)
        ComboBoxCustomer.Sorted = True
        ComboBoxCustomer.TabIndex = 1054
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(9, 65)
        Label8.Name = "Label8"
        Label8.Size = New Size(34, 13)
        Label8.TabIndex = 1053
        Label8.Text = "Buyer"
        ' 
        ' TextBoxProductionScheduleNo
        ' 
        TextBoxProductionScheduleNo.Location = New Point(283, 16)
        TextBoxProductionScheduleNo.Name = "TextBoxProductionScheduleNo"
        TextBoxProductionScheduleNo.Size = New Size(158, 20)
        TextBoxProductionScheduleNo.TabIndex = 965
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        GroupBox2.BackColor = Color.PowderBlue
        GroupBox2.Controls.Add(Label1)
        GroupBox2.Controls.Add(DateTimePickerDateFrom)
        GroupBox2.Controls.Add(Label2)
        GroupBox2.Controls.Add(ButtonProductionScheduleNo)
        GroupBox2.Controls.Add(DateTimePickerDateTo)
        GroupBox2.Controls.Add(TextBoxProductionScheduleNo)
        GroupBox2.Controls.Add(Label11)
        GroupBox2.Location = New Point(2, 2)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(1298, 53)
        GroupBox2.TabIndex = 1064
        GroupBox2.TabStop = False
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(8, 8)
        Label1.Name = "Label1"
        Label1.Size = New Size(56, 13)
        Label1.TabIndex = 733
        Label1.Text = "Date From"
        ' 
        ' DateTimePickerDateFrom
        ' 
        DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        DateTimePickerDateFrom.Format = DateTimePickerFormat.Custom
        DateTimePickerDateFrom.Location = New Point(86, 4)
        DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        DateTimePickerDateFrom.Size = New Size(97, 20)
        DateTimePickerDateFrom.TabIndex = 732
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(8, 32)
        Label2.Name = "Label2"
        Label2.Size = New Size(46, 13)
        Label2.TabIndex = 735
        Label2.Text = "Date To"
        ' 
        ' DateTimePickerDateTo
        ' 
        DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        DateTimePickerDateTo.Format = DateTimePickerFormat.Custom
        DateTimePickerDateTo.Location = New Point(86, 28)
        DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        DateTimePickerDateTo.Size = New Size(97, 20)
        DateTimePickerDateTo.TabIndex = 734
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Location = New Point(199, 20)
        Label11.Name = "Label11"
        Label11.Size = New Size(69, 13)
        Label11.TabIndex = 966
        Label11.Text = "Schedule No"
        ' 
        ' DTPTo
        ' 
        DTPTo.CustomFormat = "dd/MM/yyyy"
        DTPTo.Format = DateTimePickerFormat.Custom
        DTPTo.Location = New Point(68, 73)
        DTPTo.Name = "DTPTo"
        DTPTo.Size = New Size(88, 20)
        DTPTo.TabIndex = 993
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Location = New Point(8, 77)
        Label23.Name = "Label23"
        Label23.Size = New Size(46, 13)
        Label23.TabIndex = 994
        Label23.Text = "Date To"
        ' 
        ' DTPFrom
        ' 
        DTPFrom.CustomFormat = "dd/MM/yyyy"
        DTPFrom.Format = DateTimePickerFormat.Custom
        DTPFrom.Location = New Point(68, 49)
        DTPFrom.Name = "DTPFrom"
        DTPFrom.Size = New Size(88, 20)
        DTPFrom.TabIndex = 991
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        GroupBox1.BackColor = Color.PowderBlue
        GroupBox1.Controls.Add(ButtonProformaInvoice)
        GroupBox1.Controls.Add(ButtonExportInExcel)
        GroupBox1.Controls.Add(ButtonPackingList)
        GroupBox1.Controls.Add(Label4)
        GroupBox1.Controls.Add(ComboBoxFormat)
        GroupBox1.Controls.Add(CheckBoxPadPrint)
        GroupBox1.Controls.Add(DTPTo)
        GroupBox1.Controls.Add(Label23)
        GroupBox1.Controls.Add(DTPFrom)
        GroupBox1.Controls.Add(Label24)
        GroupBox1.Controls.Add(ButtonPrintPreview)
        GroupBox1.Controls.Add(LabelNote)
        GroupBox1.Controls.Add(TextBoxInvoiceNote)
        GroupBox1.Controls.Add(ButtonClear)
        GroupBox1.Controls.Add(LabelRequisitionNumber)
        GroupBox1.Controls.Add(TextBoxInvoiceNumber)
        GroupBox1.Controls.Add(ButtonSearch)
        GroupBox1.Location = New Point(1134, 57)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(166, 558)
        GroupBox1.TabIndex = 1063
        GroupBox1.TabStop = False
        ' 
        ' ButtonProformaInvoice
        ' 
        ButtonProformaInvoice.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonProformaInvoice.Location = New Point(7, 472)
        ButtonProformaInvoice.Name = "ButtonProformaInvoice"
        ButtonProformaInvoice.Size = New Size(149, 38)
        ButtonProformaInvoice.TabIndex = 1088
        ButtonProformaInvoice.Text = "Proforma Invoice Preview"
        ButtonProformaInvoice.UseVisualStyleBackColor = True
        ' 
        ' ButtonExportInExcel
        ' 
        ButtonExportInExcel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonExportInExcel.Location = New Point(8, 511)
        ButtonExportInExcel.Name = "ButtonExportInExcel"
        ButtonExportInExcel.Size = New Size(149, 38)
        ButtonExportInExcel.TabIndex = 1087
        ButtonExportInExcel.Text = "&Export in Excel"
        ButtonExportInExcel.UseVisualStyleBackColor = True
        ' 
        ' ButtonPackingList
        ' 
        ButtonPackingList.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonPackingList.Location = New Point(8, 434)
        ButtonPackingList.Name = "ButtonPackingList"
        ButtonPackingList.Size = New Size(149, 38)
        ButtonPackingList.TabIndex = 1086
        ButtonPackingList.Text = "&Packing List Preview"
        ButtonPackingList.UseVisualStyleBackColor = True
        ' 
        ' Label4
        ' 
        Label4.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label4.AutoSize = True
        Label4.Location = New Point(8, 316)
        Label4.Name = "Label4"
        Label4.Size = New Size(39, 13)
        Label4.TabIndex = 1085
        Label4.Text = "Format"
        ' 
        ' ComboBoxFormat
        ' 
        ComboBoxFormat.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ComboBoxFormat.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxFormat.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxFormat.FormattingEnabled = True
        ComboBoxFormat.Items.AddRange(New Object() {"1", "2", "3", "4"})
        ComboBoxFormat.Location = New Point(7, 332)
        ComboBoxFormat.Name = "ComboBoxFormat"
        ComboBoxFormat.Size = New Size(140, 21)
        ComboBoxFormat.Sorted = True
        ComboBoxFormat.TabIndex = 1084
        ' 
        ' CheckBoxPadPrint
        ' 
        CheckBoxPadPrint.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        CheckBoxPadPrint.AutoSize = True
        CheckBoxPadPrint.ImeMode = ImeMode.NoControl
        CheckBoxPadPrint.Location = New Point(43, 367)
        CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        CheckBoxPadPrint.Size = New Size(69, 17)
        CheckBoxPadPrint.TabIndex = 995
        CheckBoxPadPrint.Text = "Pad Print"
        CheckBoxPadPrint.UseVisualStyleBackColor = True
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.Location = New Point(8, 52)
        Label24.Name = "Label24"
        Label24.Size = New Size(56, 13)
        Label24.TabIndex = 992
        Label24.Text = "Date From"
        ' 
        ' ButtonPrintPreview
        ' 
        ButtonPrintPreview.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ButtonPrintPreview.Location = New Point(8, 395)
        ButtonPrintPreview.Name = "ButtonPrintPreview"
        ButtonPrintPreview.Size = New Size(149, 38)
        ButtonPrintPreview.TabIndex = 724
        ButtonPrintPreview.Text = "&Commercial Invoice Preview"
        ButtonPrintPreview.UseVisualStyleBackColor = True
        ' 
        ' LabelNote
        ' 
        LabelNote.AutoSize = True
        LabelNote.Location = New Point(4, 179)
        LabelNote.Name = "LabelNote"
        LabelNote.Size = New Size(30, 13)
        LabelNote.TabIndex = 723
        LabelNote.Text = "Note"
        ' 
        ' TextBoxInvoiceNote
        ' 
        TextBoxInvoiceNote.Location = New Point(4, 195)
        TextBoxInvoiceNote.Multiline = True
        TextBoxInvoiceNote.Name = "TextBoxInvoiceNote"
        TextBoxInvoiceNote.Size = New Size(155, 108)
        TextBoxInvoiceNote.TabIndex = 718
        ' 
        ' ButtonClear
        ' 
        ButtonClear.Location = New Point(5, 10)
        ButtonClear.Name = "ButtonClear"
        ButtonClear.Size = New Size(159, 30)
        ButtonClear.TabIndex = 730
        ButtonClear.Text = "&Clear All"
        ButtonClear.UseVisualStyleBackColor = True
        ' 
        ' LabelRequisitionNumber
        ' 
        LabelRequisitionNumber.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        LabelRequisitionNumber.AutoSize = True
        LabelRequisitionNumber.Location = New Point(6, 106)
        LabelRequisitionNumber.Name = "LabelRequisitionNumber"
        LabelRequisitionNumber.Size = New Size(85, 13)
        LabelRequisitionNumber.TabIndex = 728
        LabelRequisitionNumber.Text = "Invoice Number:"
        ' 
        ' TextBoxInvoiceNumber
        ' 
        TextBoxInvoiceNumber.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        TextBoxInvoiceNumber.Location = New Point(6, 127)
        TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        TextBoxInvoiceNumber.Size = New Size(103, 20)
        TextBoxInvoiceNumber.TabIndex = 727
        ' 
        ' ButtonSearch
        ' 
        ButtonSearch.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        ButtonSearch.Location = New Point(109, 126)
        ButtonSearch.Name = "ButtonSearch"
        ButtonSearch.Size = New Size(52, 22)
        ButtonSearch.TabIndex = 729
        ButtonSearch.Text = "Search"
        ButtonSearch.TextAlign = ContentAlignment.MiddleLeft
        ButtonSearch.UseVisualStyleBackColor = True
        ' 
        ' ButtonSave
        ' 
        ButtonSave.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonSave.Location = New Point(1015, 573)
        ButtonSave.Name = "ButtonSave"
        ButtonSave.Size = New Size(115, 38)
        ButtonSave.TabIndex = 1039
        ButtonSave.Text = "&Save New Invoice"
        ButtonSave.UseVisualStyleBackColor = True
        ' 
        ' ButtonUpdate
        ' 
        ButtonUpdate.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ButtonUpdate.Location = New Point(925, 573)
        ButtonUpdate.Name = "ButtonUpdate"
        ButtonUpdate.Size = New Size(89, 38)
        ButtonUpdate.TabIndex = 1044
        ButtonUpdate.Text = "&Update Invoice"
        ButtonUpdate.UseVisualStyleBackColor = True
        ' 
        ' TextBoxBuyerAddress
        ' 
        TextBoxBuyerAddress.Location = New Point(90, 108)
        TextBoxBuyerAddress.Multiline = True
        TextBoxBuyerAddress.Name = "TextBoxBuyerAddress"
        TextBoxBuyerAddress.Size = New Size(292, 50)
        TextBoxBuyerAddress.TabIndex = 1046
        ' 
        ' DateTimePickerInvoiceDate
        ' 
        DateTimePickerInvoiceDate.CustomFormat = "dd/MM/yyyy"
        DateTimePickerInvoiceDate.Format = DateTimePickerFormat.Custom
        DateTimePickerInvoiceDate.Location = New Point(973, 61)
        DateTimePickerInvoiceDate.Name = "DateTimePickerInvoiceDate"
        DateTimePickerInvoiceDate.Size = New Size(95, 20)
        DateTimePickerInvoiceDate.TabIndex = 1036
        ' 
        ' ComboBoxProductName
        ' 
        ComboBoxProductName.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxProductName.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxProductName.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0)
        ComboBoxProductName.FormattingEnabled = True
        ComboBoxProductName.Location = New Point(59, 411)
        ComboBoxProductName.Name = "ComboBoxProductName"
        ComboBoxProductName.Size = New Size(201, 21)
        ComboBoxProductName.Sorted = True
        ComboBoxProductName.TabIndex = 1037
        ComboBoxProductName.Visible = False
        ' 
        ' LabelAddress
        ' 
        LabelAddress.AutoSize = True
        LabelAddress.Location = New Point(9, 102)
        LabelAddress.Name = "LabelAddress"
        LabelAddress.Size = New Size(45, 13)
        LabelAddress.TabIndex = 1038
        LabelAddress.Text = "Address"
        ' 
        ' DataGridView1
        ' 
        DataGridView1.AllowDrop = True
        DataGridView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        DataGridView1.BackgroundColor = SystemColors.Control
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New DataGridViewColumn() {SLNo, PlanNo, StyleNo, StyleSize, ContractNo, ItemName, PONo, Quantity, UnitPrice, TotalPrice, CartonNo, CTN, CBM, GrossWeight, NetWeight, Length, dgvWidth, dgvHeight, BuyerProposedDeliveryDate})
        DataGridView1.EditMode = DataGridViewEditMode.EditOnEnter
        DataGridView1.Location = New Point(4, 411)
        DataGridView1.Name = "DataGridView1"
        DataGridView1.RowHeadersWidth = 51
        DataGridView1.Size = New Size(1127, 151)
        DataGridView1.TabIndex = 1040
        ' 
        ' LabelRequisitionDate
        ' 
        LabelRequisitionDate.AutoSize = True
        LabelRequisitionDate.Location = New Point(899, 65)
        LabelRequisitionDate.Name = "LabelRequisitionDate"
        LabelRequisitionDate.Size = New Size(68, 13)
        LabelRequisitionDate.TabIndex = 1041
        LabelRequisitionDate.Text = "Invoice Date"
        ' 
        ' TextBoxSCNo
        ' 
        TextBoxSCNo.Enabled = False
        TextBoxSCNo.Location = New Point(621, 85)
        TextBoxSCNo.Name = "TextBoxSCNo"
        TextBoxSCNo.Size = New Size(136, 20)
        TextBoxSCNo.TabIndex = 1066
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Location = New Point(563, 89)
        Label6.Name = "Label6"
        Label6.Size = New Size(51, 13)
        Label6.TabIndex = 1065
        Label6.Text = "S/C NO: "
        ' 
        ' DateTimePickerSCDate
        ' 
        DateTimePickerSCDate.CustomFormat = "dd/MM/yyyy"
        DateTimePickerSCDate.Format = DateTimePickerFormat.Custom
        DateTimePickerSCDate.Location = New Point(796, 85)
        DateTimePickerSCDate.Name = "DateTimePickerSCDate"
        DateTimePickerSCDate.Size = New Size(95, 20)
        DateTimePickerSCDate.TabIndex = 1067
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New Point(759, 89)
        Label7.Name = "Label7"
        Label7.Size = New Size(30, 13)
        Label7.TabIndex = 1068
        Label7.Text = "Date"
        ' 
        ' DateTimePickerEXPDate
        ' 
        DateTimePickerEXPDate.CustomFormat = "dd/MM/yyyy"
        DateTimePickerEXPDate.Format = DateTimePickerFormat.Custom
        DateTimePickerEXPDate.Location = New Point(796, 109)
        DateTimePickerEXPDate.Name = "DateTimePickerEXPDate"
        DateTimePickerEXPDate.Size = New Size(95, 20)
        DateTimePickerEXPDate.TabIndex = 1071
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(760, 113)
        Label12.Name = "Label12"
        Label12.Size = New Size(30, 13)
        Label12.TabIndex = 1072
        Label12.Text = "Date"
        ' 
        ' TextBoxExpNo
        ' 
        TextBoxExpNo.Location = New Point(622, 109)
        TextBoxExpNo.Name = "TextBoxExpNo"
        TextBoxExpNo.Size = New Size(136, 20)
        TextBoxExpNo.TabIndex = 1070
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Location = New Point(563, 113)
        Label13.Name = "Label13"
        Label13.Size = New Size(53, 13)
        Label13.TabIndex = 1069
        Label13.Text = "EXP NO: "
        ' 
        ' ComboBoxExporterBankName
        ' 
        ComboBoxExporterBankName.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxExporterBankName.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxExporterBankName.FormattingEnabled = True
        ComboBoxExporterBankName.Location = New Point(622, 135)
        ComboBoxExporterBankName.Name = "ComboBoxExporterBankName"
        ComboBoxExporterBankName.Size = New Size(273, 21)
        ComboBoxExporterBankName.Sorted = True
        ComboBoxExporterBankName.TabIndex = 1074
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(563, 139)
        Label3.Name = "Label3"
        Label3.Size = New Size(32, 13)
        Label3.TabIndex = 1073
        Label3.Text = "Bank"
        ' 
        ' TextBoxExporterBankDetails
        ' 
        TextBoxExporterBankDetails.Location = New Point(622, 162)
        TextBoxExporterBankDetails.Multiline = True
        TextBoxExporterBankDetails.Name = "TextBoxExporterBankDetails"
        TextBoxExporterBankDetails.Size = New Size(273, 56)
        TextBoxExporterBankDetails.TabIndex = 1075
        ' 
        ' TextBoxInvoiceOf
        ' 
        TextBoxInvoiceOf.Location = New Point(90, 163)
        TextBoxInvoiceOf.Name = "TextBoxInvoiceOf"
        TextBoxInvoiceOf.Size = New Size(467, 20)
        TextBoxInvoiceOf.TabIndex = 1077
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Point(9, 167)
        Label9.Name = "Label9"
        Label9.Size = New Size(62, 13)
        Label9.TabIndex = 1076
        Label9.Text = "Invoice Of: "
        ' 
        ' ComboBoxPortOfLoading
        ' 
        ComboBoxPortOfLoading.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxPortOfLoading.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxPortOfLoading.FormattingEnabled = True
        ComboBoxPortOfLoading.Location = New Point(88, 188)
        ComboBoxPortOfLoading.Name = "ComboBoxPortOfLoading"
        ComboBoxPortOfLoading.Size = New Size(292, 21)
        ComboBoxPortOfLoading.Sorted = True
        ComboBoxPortOfLoading.TabIndex = 1079
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Location = New Point(9, 192)
        Label10.Name = "Label10"
        Label10.Size = New Size(79, 13)
        Label10.TabIndex = 1078
        Label10.Text = "Port of Loading"
        ' 
        ' ComboBoxPortOfDelivery
        ' 
        ComboBoxPortOfDelivery.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxPortOfDelivery.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxPortOfDelivery.FormattingEnabled = True
        ComboBoxPortOfDelivery.Location = New Point(88, 214)
        ComboBoxPortOfDelivery.Name = "ComboBoxPortOfDelivery"
        ComboBoxPortOfDelivery.Size = New Size(292, 21)
        ComboBoxPortOfDelivery.Sorted = True
        ComboBoxPortOfDelivery.TabIndex = 1081
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Location = New Point(9, 218)
        Label14.Name = "Label14"
        Label14.Size = New Size(79, 13)
        Label14.TabIndex = 1080
        Label14.Text = "Port of Delivery"
        ' 
        ' ComboBoxShippedBy
        ' 
        ComboBoxShippedBy.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxShippedBy.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxShippedBy.FormattingEnabled = True
        ComboBoxShippedBy.Location = New Point(461, 189)
        ComboBoxShippedBy.Name = "ComboBoxShippedBy"
        ComboBoxShippedBy.Size = New Size(95, 21)
        ComboBoxShippedBy.Sorted = True
        ComboBoxShippedBy.TabIndex = 1083
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Location = New Point(385, 193)
        Label15.Name = "Label15"
        Label15.Size = New Size(61, 13)
        Label15.TabIndex = 1082
        Label15.Text = "Shipped By"
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(9, 246)
        Label16.Name = "Label16"
        Label16.Size = New Size(61, 13)
        Label16.TabIndex = 1084
        Label16.Text = "Goods Size"
        ' 
        ' TextBoxGoodsSize
        ' 
        TextBoxGoodsSize.Location = New Point(88, 242)
        TextBoxGoodsSize.Name = "TextBoxGoodsSize"
        TextBoxGoodsSize.Size = New Size(136, 20)
        TextBoxGoodsSize.TabIndex = 1085
        ' 
        ' TextBoxGoodsDescription
        ' 
        TextBoxGoodsDescription.Location = New Point(335, 242)
        TextBoxGoodsDescription.Name = "TextBoxGoodsDescription"
        TextBoxGoodsDescription.Size = New Size(559, 20)
        TextBoxGoodsDescription.TabIndex = 1087
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Location = New Point(236, 246)
        Label17.Name = "Label17"
        Label17.Size = New Size(94, 13)
        Label17.TabIndex = 1086
        Label17.Text = "Goods Description"
        ' 
        ' ComboBoxConsignee
        ' 
        ComboBoxConsignee.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxConsignee.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxConsignee.FormattingEnabled = True
        ComboBoxConsignee.Location = New Point(90, 271)
        ComboBoxConsignee.Name = "ComboBoxConsignee"
        ComboBoxConsignee.Size = New Size(292, 21)
        ComboBoxConsignee.Sorted = True
        ComboBoxConsignee.TabIndex = 1089
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(9, 275)
        Label18.Name = "Label18"
        Label18.Size = New Size(57, 13)
        Label18.TabIndex = 1088
        Label18.Text = "Consignee"
        ' 
        ' TextBoxConsigneeAddress
        ' 
        TextBoxConsigneeAddress.Location = New Point(90, 297)
        TextBoxConsigneeAddress.Multiline = True
        TextBoxConsigneeAddress.Name = "TextBoxConsigneeAddress"
        TextBoxConsigneeAddress.Size = New Size(292, 108)
        TextBoxConsigneeAddress.TabIndex = 1091
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Location = New Point(9, 301)
        Label19.Name = "Label19"
        Label19.Size = New Size(45, 13)
        Label19.TabIndex = 1090
        Label19.Text = "Address"
        ' 
        ' TextBoxNotifyPartyAddress
        ' 
        TextBoxNotifyPartyAddress.Location = New Point(622, 298)
        TextBoxNotifyPartyAddress.Multiline = True
        TextBoxNotifyPartyAddress.Name = "TextBoxNotifyPartyAddress"
        TextBoxNotifyPartyAddress.Size = New Size(273, 106)
        TextBoxNotifyPartyAddress.TabIndex = 1095
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Location = New Point(563, 298)
        Label20.Name = "Label20"
        Label20.Size = New Size(45, 13)
        Label20.TabIndex = 1094
        Label20.Text = "Address"
        ' 
        ' ComboBoxNotifyParty
        ' 
        ComboBoxNotifyParty.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxNotifyParty.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxNotifyParty.FormattingEnabled = True
        ComboBoxNotifyParty.Location = New Point(622, 272)
        ComboBoxNotifyParty.Name = "ComboBoxNotifyParty"
        ComboBoxNotifyParty.Size = New Size(273, 21)
        ComboBoxNotifyParty.Sorted = True
        ComboBoxNotifyParty.TabIndex = 1093
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Location = New Point(563, 276)
        Label21.Name = "Label21"
        Label21.Size = New Size(61, 13)
        Label21.TabIndex = 1092
        Label21.Text = "Notify Party"
        ' 
        ' TextBoxInvoiceTotal
        ' 
        TextBoxInvoiceTotal.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        TextBoxInvoiceTotal.Enabled = False
        TextBoxInvoiceTotal.Location = New Point(717, 567)
        TextBoxInvoiceTotal.Name = "TextBoxInvoiceTotal"
        TextBoxInvoiceTotal.Size = New Size(126, 20)
        TextBoxInvoiceTotal.TabIndex = 1097
        ' 
        ' Label22
        ' 
        Label22.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label22.AutoSize = True
        Label22.Location = New Point(645, 571)
        Label22.Name = "Label22"
        Label22.Size = New Size(69, 13)
        Label22.TabIndex = 1096
        Label22.Text = "Invoice Total"
        ' 
        ' ComboBoxInvoiceCurrency
        ' 
        ComboBoxInvoiceCurrency.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ComboBoxInvoiceCurrency.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxInvoiceCurrency.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxInvoiceCurrency.FormattingEnabled = True
        ComboBoxInvoiceCurrency.Items.AddRange(New Object() {"BDT", "USD"})
        ComboBoxInvoiceCurrency.Location = New Point(56, 567)
        ComboBoxInvoiceCurrency.Name = "ComboBoxInvoiceCurrency"
        ComboBoxInvoiceCurrency.Size = New Size(91, 21)
        ComboBoxInvoiceCurrency.Sorted = True
        ComboBoxInvoiceCurrency.TabIndex = 1099
        ' 
        ' Label25
        ' 
        Label25.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label25.AutoSize = True
        Label25.Location = New Point(4, 571)
        Label25.Name = "Label25"
        Label25.Size = New Size(49, 13)
        Label25.TabIndex = 1098
        Label25.Text = "Currency"
        ' 
        ' TextBoxTradeTerms
        ' 
        TextBoxTradeTerms.Location = New Point(901, 111)
        TextBoxTradeTerms.Multiline = True
        TextBoxTradeTerms.Name = "TextBoxTradeTerms"
        TextBoxTradeTerms.Size = New Size(191, 67)
        TextBoxTradeTerms.TabIndex = 1101
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.Location = New Point(901, 92)
        Label26.Name = "Label26"
        Label26.Size = New Size(67, 13)
        Label26.TabIndex = 1100
        Label26.Text = "Trade Terms"
        ' 
        ' TextBoxPaymentTerms
        ' 
        TextBoxPaymentTerms.Location = New Point(901, 202)
        TextBoxPaymentTerms.Multiline = True
        TextBoxPaymentTerms.Name = "TextBoxPaymentTerms"
        TextBoxPaymentTerms.Size = New Size(191, 67)
        TextBoxPaymentTerms.TabIndex = 1103
        ' 
        ' Label27
        ' 
        Label27.AutoSize = True
        Label27.Location = New Point(901, 183)
        Label27.Name = "Label27"
        Label27.Size = New Size(80, 13)
        Label27.TabIndex = 1102
        Label27.Text = "Payment Terms"
        ' 
        ' TextBoxHSCode
        ' 
        TextBoxHSCode.Location = New Point(901, 334)
        TextBoxHSCode.Name = "TextBoxHSCode"
        TextBoxHSCode.Size = New Size(191, 20)
        TextBoxHSCode.TabIndex = 1105
        ' 
        ' Label28
        ' 
        Label28.AutoSize = True
        Label28.Location = New Point(901, 318)
        Label28.Name = "Label28"
        Label28.Size = New Size(50, 13)
        Label28.TabIndex = 1104
        Label28.Text = "HS Code"
        ' 
        ' TextBoxTotalQuantity
        ' 
        TextBoxTotalQuantity.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        TextBoxTotalQuantity.Enabled = False
        TextBoxTotalQuantity.Location = New Point(227, 567)
        TextBoxTotalQuantity.Name = "TextBoxTotalQuantity"
        TextBoxTotalQuantity.Size = New Size(102, 20)
        TextBoxTotalQuantity.TabIndex = 1107
        ' 
        ' Label29
        ' 
        Label29.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label29.AutoSize = True
        Label29.Location = New Point(151, 571)
        Label29.Name = "Label29"
        Label29.Size = New Size(73, 13)
        Label29.TabIndex = 1106
        Label29.Text = "Total Quantity"
        ' 
        ' ComboBoxQuantityUnit
        ' 
        ComboBoxQuantityUnit.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ComboBoxQuantityUnit.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxQuantityUnit.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxQuantityUnit.FormattingEnabled = True
        ComboBoxQuantityUnit.Items.AddRange(New Object() {"DOZEN PAIR"})
        ComboBoxQuantityUnit.Location = New Point(334, 567)
        ComboBoxQuantityUnit.Name = "ComboBoxQuantityUnit"
        ComboBoxQuantityUnit.Size = New Size(78, 21)
        ComboBoxQuantityUnit.Sorted = True
        ComboBoxQuantityUnit.TabIndex = 1109
        ' 
        ' TextBoxTotalGrossWeight
        ' 
        TextBoxTotalGrossWeight.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        TextBoxTotalGrossWeight.Enabled = False
        TextBoxTotalGrossWeight.Location = New Point(453, 567)
        TextBoxTotalGrossWeight.Name = "TextBoxTotalGrossWeight"
        TextBoxTotalGrossWeight.Size = New Size(105, 20)
        TextBoxTotalGrossWeight.TabIndex = 1111
        ' 
        ' Label31
        ' 
        Label31.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label31.AutoSize = True
        Label31.Location = New Point(416, 571)
        Label31.Name = "Label31"
        Label31.Size = New Size(32, 13)
        Label31.TabIndex = 1110
        Label31.Text = "G.W."
        ' 
        ' TextBoxTotalNetWeight
        ' 
        TextBoxTotalNetWeight.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        TextBoxTotalNetWeight.Enabled = False
        TextBoxTotalNetWeight.Location = New Point(453, 590)
        TextBoxTotalNetWeight.Name = "TextBoxTotalNetWeight"
        TextBoxTotalNetWeight.Size = New Size(105, 20)
        TextBoxTotalNetWeight.TabIndex = 1113
        ' 
        ' Label32
        ' 
        Label32.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label32.AutoSize = True
        Label32.Location = New Point(416, 594)
        Label32.Name = "Label32"
        Label32.Size = New Size(32, 13)
        Label32.TabIndex = 1112
        Label32.Text = "N.W."
        ' 
        ' ComboBoxGrossWeightUnit
        ' 
        ComboBoxGrossWeightUnit.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ComboBoxGrossWeightUnit.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxGrossWeightUnit.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxGrossWeightUnit.FormattingEnabled = True
        ComboBoxGrossWeightUnit.Items.AddRange(New Object() {"KGS"})
        ComboBoxGrossWeightUnit.Location = New Point(562, 567)
        ComboBoxGrossWeightUnit.Name = "ComboBoxGrossWeightUnit"
        ComboBoxGrossWeightUnit.Size = New Size(78, 21)
        ComboBoxGrossWeightUnit.Sorted = True
        ComboBoxGrossWeightUnit.TabIndex = 1114
        ' 
        ' ComboBoxNetWeightUnit
        ' 
        ComboBoxNetWeightUnit.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ComboBoxNetWeightUnit.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxNetWeightUnit.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxNetWeightUnit.FormattingEnabled = True
        ComboBoxNetWeightUnit.Items.AddRange(New Object() {"KGS"})
        ComboBoxNetWeightUnit.Location = New Point(562, 590)
        ComboBoxNetWeightUnit.Name = "ComboBoxNetWeightUnit"
        ComboBoxNetWeightUnit.Size = New Size(78, 21)
        ComboBoxNetWeightUnit.Sorted = True
        ComboBoxNetWeightUnit.TabIndex = 1115
        ' 
        ' ComboBoxCartonUnit
        ' 
        ComboBoxCartonUnit.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        ComboBoxCartonUnit.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboBoxCartonUnit.AutoCompleteSource = AutoCompleteSource.ListItems
        ComboBoxCartonUnit.FormattingEnabled = True
        ComboBoxCartonUnit.Items.AddRange(New Object() {"CARTONS"})
        ComboBoxCartonUnit.Location = New Point(334, 590)
        ComboBoxCartonUnit.Name = "ComboBoxCartonUnit"
        ComboBoxCartonUnit.Size = New Size(78, 21)
        ComboBoxCartonUnit.Sorted = True
        ComboBoxCartonUnit.TabIndex = 1118
        ' 
        ' TextBoxTotalCarton
        ' 
        TextBoxTotalCarton.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        TextBoxTotalCarton.Enabled = False
        TextBoxTotalCarton.Location = New Point(227, 590)
        TextBoxTotalCarton.Name = "TextBoxTotalCarton"
        TextBoxTotalCarton.Size = New Size(102, 20)
        TextBoxTotalCarton.TabIndex = 1117
        ' 
        ' Label30
        ' 
        Label30.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label30.AutoSize = True
        Label30.Location = New Point(151, 594)
        Label30.Name = "Label30"
        Label30.Size = New Size(65, 13)
        Label30.TabIndex = 1116
        Label30.Text = "Total Carton"
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewCellStyle1.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        DataGridViewTextBoxColumn1.HeaderText = "Code"
        DataGridViewTextBoxColumn1.MinimumWidth = 6
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Width = 125
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewCellStyle2.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        DataGridViewTextBoxColumn2.HeaderText = "Name"
        DataGridViewTextBoxColumn2.MinimumWidth = 6
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        DataGridViewTextBoxColumn2.Width = 200
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewCellStyle3.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        DataGridViewTextBoxColumn3.HeaderText = "Batch"
        DataGridViewTextBoxColumn3.MinimumWidth = 6
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Width = 200
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewCellStyle4.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        DataGridViewTextBoxColumn4.MinimumWidth = 6
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Width = 125
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewCellStyle5.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        DataGridViewTextBoxColumn5.HeaderText = "Qty"
        DataGridViewTextBoxColumn5.MinimumWidth = 6
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        DataGridViewTextBoxColumn5.Width = 125
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewCellStyle6.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        DataGridViewTextBoxColumn6.MinimumWidth = 6
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.ReadOnly = True
        DataGridViewTextBoxColumn6.Width = 125
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewCellStyle7.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        DataGridViewTextBoxColumn7.MinimumWidth = 6
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        DataGridViewTextBoxColumn7.Width = 125
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewCellStyle8.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle8
        DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        DataGridViewTextBoxColumn8.MinimumWidth = 6
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        DataGridViewTextBoxColumn8.Width = 125
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewCellStyle9.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle9
        DataGridViewTextBoxColumn9.HeaderText = "Stock"
        DataGridViewTextBoxColumn9.MinimumWidth = 6
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.ReadOnly = True
        DataGridViewTextBoxColumn9.Width = 125
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewCellStyle10.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle10
        DataGridViewTextBoxColumn10.HeaderText = "Stock Size"
        DataGridViewTextBoxColumn10.MinimumWidth = 6
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.ReadOnly = True
        DataGridViewTextBoxColumn10.Width = 125
        ' 
        ' DataGridViewTextBoxColumn11
        ' 
        DataGridViewCellStyle11.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle11
        DataGridViewTextBoxColumn11.HeaderText = "Order Size"
        DataGridViewTextBoxColumn11.MinimumWidth = 6
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.Width = 125
        ' 
        ' DataGridViewTextBoxColumn12
        ' 
        DataGridViewCellStyle12.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle12
        DataGridViewTextBoxColumn12.HeaderText = "Stock Size"
        DataGridViewTextBoxColumn12.MinimumWidth = 6
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        DataGridViewTextBoxColumn12.Width = 125
        ' 
        ' DataGridViewTextBoxColumn13
        ' 
        DataGridViewTextBoxColumn13.HeaderText = "Gross Weight"
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewTextBoxColumn14.HeaderText = "Net Weight"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewTextBoxColumn15.HeaderText = "Length"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        ' 
        ' DataGridViewTextBoxColumn16
        ' 
        DataGridViewTextBoxColumn16.HeaderText = "Width"
        DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        ' 
        ' DataGridViewTextBoxColumn17
        ' 
        DataGridViewTextBoxColumn17.HeaderText = "Hight"
        DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        ' 
        ' DataGridViewTextBoxColumn18
        ' 
        DataGridViewTextBoxColumn18.HeaderText = "Delivery Date"
        DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        ' 
        ' DataGridViewTextBoxColumn19
        ' 
        DataGridViewTextBoxColumn19.HeaderText = "Delivery Date"
        DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        ' 
        ' LabelRemoveItem
        ' 
        LabelRemoveItem.AutoSize = True
        LabelRemoveItem.Cursor = Cursors.Hand
        LabelRemoveItem.Font = New Font("Microsoft Sans Serif", 7.8F, FontStyle.Bold, GraphicsUnit.Point, 0)
        LabelRemoveItem.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        LabelRemoveItem.Location = New Point(1, 393)
        LabelRemoveItem.Name = "LabelRemoveItem"
        LabelRemoveItem.Size = New Size(81, 13)
        LabelRemoveItem.TabIndex = 1120
        LabelRemoveItem.Text = "Remove Item"
        ' 
        ' DateTimePickerLCDate
        ' 
        DateTimePickerLCDate.CustomFormat = "dd/MM/yyyy"
        DateTimePickerLCDate.Format = DateTimePickerFormat.Custom
        DateTimePickerLCDate.Location = New Point(796, 61)
        DateTimePickerLCDate.Name = "DateTimePickerLCDate"
        DateTimePickerLCDate.Size = New Size(95, 20)
        DateTimePickerLCDate.TabIndex = 1123
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(760, 65)
        Label5.Name = "Label5"
        Label5.Size = New Size(30, 13)
        Label5.TabIndex = 1124
        Label5.Text = "Date"
        ' 
        ' TextBoxLCNo
        ' 
        TextBoxLCNo.Location = New Point(622, 61)
        TextBoxLCNo.Name = "TextBoxLCNo"
        TextBoxLCNo.Size = New Size(136, 20)
        TextBoxLCNo.TabIndex = 1122
        ' 
        ' Label33
        ' 
        Label33.AutoSize = True
        Label33.Location = New Point(563, 65)
        Label33.Name = "Label33"
        Label33.Size = New Size(45, 13)
        Label33.TabIndex = 1121
        Label33.Text = "LC NO: "
        ' 
        ' DateTimePickerShipmentDate
        ' 
        DateTimePickerShipmentDate.CustomFormat = "dd/MM/yyyy"
        DateTimePickerShipmentDate.Format = DateTimePickerFormat.Custom
        DateTimePickerShipmentDate.Location = New Point(461, 214)
        DateTimePickerShipmentDate.Name = "DateTimePickerShipmentDate"
        DateTimePickerShipmentDate.Size = New Size(95, 20)
        DateTimePickerShipmentDate.TabIndex = 1125
        ' 
        ' Label34
        ' 
        Label34.AutoSize = True
        Label34.Location = New Point(385, 218)
        Label34.Name = "Label34"
        Label34.Size = New Size(72, 13)
        Label34.TabIndex = 1126
        Label34.Text = "Shipped Date"
        ' 
        ' TextBoxShipperContactPerson
        ' 
        TextBoxShipperContactPerson.Location = New Point(901, 291)
        TextBoxShipperContactPerson.Name = "TextBoxShipperContactPerson"
        TextBoxShipperContactPerson.Size = New Size(191, 20)
        TextBoxShipperContactPerson.TabIndex = 1128
        ' 
        ' Label35
        ' 
        Label35.AutoSize = True
        Label35.Location = New Point(901, 276)
        Label35.Name = "Label35"
        Label35.Size = New Size(80, 13)
        Label35.TabIndex = 1127
        Label35.Text = "Contact Person"
        ' 
        ' TextBoxBuyerContactPerson
        ' 
        TextBoxBuyerContactPerson.Location = New Point(90, 84)
        TextBoxBuyerContactPerson.Name = "TextBoxBuyerContactPerson"
        TextBoxBuyerContactPerson.Size = New Size(292, 20)
        TextBoxBuyerContactPerson.TabIndex = 1130
        ' 
        ' Label36
        ' 
        Label36.AutoSize = True
        Label36.Location = New Point(9, 85)
        Label36.Name = "Label36"
        Label36.Size = New Size(80, 13)
        Label36.TabIndex = 1129
        Label36.Text = "Contact Person"
        ' 
        ' Label37
        ' 
        Label37.AutoSize = True
        Label37.Location = New Point(563, 165)
        Label37.Name = "Label37"
        Label37.Size = New Size(45, 13)
        Label37.TabIndex = 1131
        Label37.Text = "Address"
        ' 
        ' TextBoxShipmentTerms
        ' 
        TextBoxShipmentTerms.Location = New Point(389, 298)
        TextBoxShipmentTerms.Multiline = True
        TextBoxShipmentTerms.Name = "TextBoxShipmentTerms"
        TextBoxShipmentTerms.Size = New Size(166, 48)
        TextBoxShipmentTerms.TabIndex = 1133
        ' 
        ' Label38
        ' 
        Label38.AutoSize = True
        Label38.Location = New Point(386, 276)
        Label38.Name = "Label38"
        Label38.Size = New Size(83, 13)
        Label38.TabIndex = 1132
        Label38.Text = "Shipment Terms"
        ' 
        ' TextBoxPartialShipment
        ' 
        TextBoxPartialShipment.Location = New Point(389, 364)
        TextBoxPartialShipment.Multiline = True
        TextBoxPartialShipment.Name = "TextBoxPartialShipment"
        TextBoxPartialShipment.Size = New Size(166, 39)
        TextBoxPartialShipment.TabIndex = 1135
        ' 
        ' Label39
        ' 
        Label39.AutoSize = True
        Label39.Location = New Point(388, 349)
        Label39.Name = "Label39"
        Label39.Size = New Size(83, 13)
        Label39.TabIndex = 1134
        Label39.Text = "Partial Shipment"
        ' 
        ' TextBoxTolarence
        ' 
        TextBoxTolarence.Location = New Point(901, 376)
        TextBoxTolarence.Name = "TextBoxTolarence"
        TextBoxTolarence.Size = New Size(191, 20)
        TextBoxTolarence.TabIndex = 1137
        ' 
        ' Label40
        ' 
        Label40.AutoSize = True
        Label40.Location = New Point(901, 360)
        Label40.Name = "Label40"
        Label40.Size = New Size(55, 13)
        Label40.TabIndex = 1136
        Label40.Text = "Tolarence"
        ' 
        ' TextBoxExporterBankSwiftCode
        ' 
        TextBoxExporterBankSwiftCode.Location = New Point(622, 220)
        TextBoxExporterBankSwiftCode.Name = "TextBoxExporterBankSwiftCode"
        TextBoxExporterBankSwiftCode.Size = New Size(136, 20)
        TextBoxExporterBankSwiftCode.TabIndex = 1139
        ' 
        ' Label41
        ' 
        Label41.AutoSize = True
        Label41.Location = New Point(563, 224)
        Label41.Name = "Label41"
        Label41.Size = New Size(58, 13)
        Label41.TabIndex = 1138
        Label41.Text = "Swift Code"
        ' 
        ' TextBoxUpdateFor
        ' 
        TextBoxUpdateFor.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        TextBoxUpdateFor.Location = New Point(717, 590)
        TextBoxUpdateFor.Name = "TextBoxUpdateFor"
        TextBoxUpdateFor.Size = New Size(205, 20)
        TextBoxUpdateFor.TabIndex = 1141
        ' 
        ' Label42
        ' 
        Label42.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Label42.AutoSize = True
        Label42.Location = New Point(645, 594)
        Label42.Name = "Label42"
        Label42.Size = New Size(60, 13)
        Label42.TabIndex = 1140
        Label42.Text = "Update For"
        ' 
        ' SLNo
        ' 
        DataGridViewCellStyle13.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        SLNo.DefaultCellStyle = DataGridViewCellStyle13
        SLNo.HeaderText = "SN"
        SLNo.Name = "SLNo"
        SLNo.ReadOnly = True
        SLNo.Width = 30
        ' 
        ' PlanNo
        ' 
        PlanNo.HeaderText = "Plan No"
        PlanNo.Name = "PlanNo"
        ' 
        ' StyleNo
        ' 
        DataGridViewCellStyle14.BackColor = Color.White
        StyleNo.DefaultCellStyle = DataGridViewCellStyle14
        StyleNo.HeaderText = "Style No"
        StyleNo.MinimumWidth = 6
        StyleNo.Name = "StyleNo"
        StyleNo.ReadOnly = True
        ' 
        ' StyleSize
        ' 
        StyleSize.HeaderText = "Size"
        StyleSize.Name = "StyleSize"
        StyleSize.ReadOnly = True
        ' 
        ' ContractNo
        ' 
        ContractNo.HeaderText = "Contract No"
        ContractNo.Name = "ContractNo"
        ' 
        ' ItemName
        ' 
        ItemName.HeaderText = "Item Name"
        ItemName.Name = "ItemName"
        ItemName.ReadOnly = True
        ' 
        ' PONo
        ' 
        PONo.HeaderText = "PO No"
        PONo.Name = "PONo"
        PONo.ReadOnly = True
        ' 
        ' Quantity
        ' 
        DataGridViewCellStyle15.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        Quantity.DefaultCellStyle = DataGridViewCellStyle15
        Quantity.HeaderText = "Quantity"
        Quantity.Name = "Quantity"
        ' 
        ' UnitPrice
        ' 
        DataGridViewCellStyle16.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        UnitPrice.DefaultCellStyle = DataGridViewCellStyle16
        UnitPrice.HeaderText = "Unit Price"
        UnitPrice.Name = "UnitPrice"
        ' 
        ' TotalPrice
        ' 
        DataGridViewCellStyle17.Alignment = DataGridViewContentAlignment.MiddleRight
        TotalPrice.DefaultCellStyle = DataGridViewCellStyle17
        TotalPrice.HeaderText = "TotalPrice"
        TotalPrice.Name = "TotalPrice"
        TotalPrice.ReadOnly = True
        ' 
        ' CartonNo
        ' 
        CartonNo.HeaderText = "Carton No"
        CartonNo.Name = "CartonNo"
        ' 
        ' CTN
        ' 
        DataGridViewCellStyle18.Alignment = DataGridViewContentAlignment.MiddleRight
        CTN.DefaultCellStyle = DataGridViewCellStyle18
        CTN.HeaderText = "CTN"
        CTN.Name = "CTN"
        ' 
        ' CBM
        ' 
        DataGridViewCellStyle19.Alignment = DataGridViewContentAlignment.MiddleRight
        CBM.DefaultCellStyle = DataGridViewCellStyle19
        CBM.HeaderText = "CBM"
        CBM.Name = "CBM"
        ' 
        ' GrossWeight
        ' 
        DataGridViewCellStyle20.Alignment = DataGridViewContentAlignment.MiddleRight
        GrossWeight.DefaultCellStyle = DataGridViewCellStyle20
        GrossWeight.HeaderText = "Gross Weight"
        GrossWeight.Name = "GrossWeight"
        ' 
        ' NetWeight
        ' 
        DataGridViewCellStyle21.Alignment = DataGridViewContentAlignment.MiddleRight
        NetWeight.DefaultCellStyle = DataGridViewCellStyle21
        NetWeight.HeaderText = "Net Weight"
        NetWeight.Name = "NetWeight"
        ' 
        ' Length
        ' 
        DataGridViewCellStyle22.Alignment = DataGridViewContentAlignment.MiddleRight
        Length.DefaultCellStyle = DataGridViewCellStyle22
        Length.HeaderText = "Length"
        Length.Name = "Length"
        ' 
        ' dgvWidth
        ' 
        DataGridViewCellStyle23.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvWidth.DefaultCellStyle = DataGridViewCellStyle23
        dgvWidth.HeaderText = "Width"
        dgvWidth.Name = "dgvWidth"
        ' 
        ' dgvHeight
        ' 
        DataGridViewCellStyle24.Alignment = DataGridViewContentAlignment.MiddleRight
        dgvHeight.DefaultCellStyle = DataGridViewCellStyle24
        dgvHeight.HeaderText = "Hight"
        dgvHeight.Name = "dgvHeight"
        ' 
        ' BuyerProposedDeliveryDate
        ' 
        BuyerProposedDeliveryDate.HeaderText = "Delivery Date"
        BuyerProposedDeliveryDate.Name = "BuyerProposedDeliveryDate"
        ' 
        ' scm_CommercialInvoice
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1301, 617)
        Controls.Add(TextBoxUpdateFor)
        Controls.Add(Label42)
        Controls.Add(TextBoxExporterBankSwiftCode)
        Controls.Add(Label41)
        Controls.Add(TextBoxTolarence)
        Controls.Add(Label40)
        Controls.Add(TextBoxPartialShipment)
        Controls.Add(Label39)
        Controls.Add(TextBoxShipmentTerms)
        Controls.Add(Label38)
        Controls.Add(Label37)
        Controls.Add(TextBoxBuyerContactPerson)
        Controls.Add(Label36)
        Controls.Add(TextBoxShipperContactPerson)
        Controls.Add(Label35)
        Controls.Add(DateTimePickerShipmentDate)
        Controls.Add(Label34)
        Controls.Add(DateTimePickerLCDate)
        Controls.Add(Label5)
        Controls.Add(TextBoxLCNo)
        Controls.Add(Label33)
        Controls.Add(LabelRemoveItem)
        Controls.Add(ComboBoxCartonUnit)
        Controls.Add(TextBoxTotalCarton)
        Controls.Add(Label30)
        Controls.Add(ComboBoxNetWeightUnit)
        Controls.Add(ComboBoxGrossWeightUnit)
        Controls.Add(TextBoxTotalNetWeight)
        Controls.Add(Label32)
        Controls.Add(TextBoxTotalGrossWeight)
        Controls.Add(Label31)
        Controls.Add(ComboBoxQuantityUnit)
        Controls.Add(TextBoxTotalQuantity)
        Controls.Add(Label29)
        Controls.Add(TextBoxHSCode)
        Controls.Add(Label28)
        Controls.Add(TextBoxPaymentTerms)
        Controls.Add(Label27)
        Controls.Add(TextBoxTradeTerms)
        Controls.Add(Label26)
        Controls.Add(ComboBoxInvoiceCurrency)
        Controls.Add(Label25)
        Controls.Add(TextBoxInvoiceTotal)
        Controls.Add(Label22)
        Controls.Add(TextBoxNotifyPartyAddress)
        Controls.Add(Label20)
        Controls.Add(ComboBoxNotifyParty)
        Controls.Add(Label21)
        Controls.Add(TextBoxConsigneeAddress)
        Controls.Add(Label19)
        Controls.Add(ComboBoxConsignee)
        Controls.Add(Label18)
        Controls.Add(TextBoxGoodsDescription)
        Controls.Add(Label17)
        Controls.Add(TextBoxGoodsSize)
        Controls.Add(Label16)
        Controls.Add(ComboBoxShippedBy)
        Controls.Add(Label15)
        Controls.Add(ComboBoxPortOfDelivery)
        Controls.Add(Label14)
        Controls.Add(ComboBoxPortOfLoading)
        Controls.Add(Label10)
        Controls.Add(TextBoxInvoiceOf)
        Controls.Add(Label9)
        Controls.Add(TextBoxExporterBankDetails)
        Controls.Add(ComboBoxExporterBankName)
        Controls.Add(Label3)
        Controls.Add(DateTimePickerEXPDate)
        Controls.Add(Label12)
        Controls.Add(TextBoxExpNo)
        Controls.Add(Label13)
        Controls.Add(DateTimePickerSCDate)
        Controls.Add(Label7)
        Controls.Add(TextBoxSCNo)
        Controls.Add(Label6)
        Controls.Add(ComboBoxCustomer)
        Controls.Add(Label8)
        Controls.Add(GroupBox2)
        Controls.Add(GroupBox1)
        Controls.Add(ButtonSave)
        Controls.Add(ButtonUpdate)
        Controls.Add(TextBoxBuyerAddress)
        Controls.Add(DateTimePickerInvoiceDate)
        Controls.Add(ComboBoxProductName)
        Controls.Add(LabelAddress)
        Controls.Add(DataGridView1)
        Controls.Add(LabelRequisitionDate)
        Name = "scm_CommercialInvoice"
        Text = "scm_CommercialInvoice"
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        CType(DataGridView1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
End Class
