Partial Class InventoryPriceQuotation
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonStockStatus = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonSearch = New System.Windows.Forms.Button()
        Me.TextBoxQuotationNumber = New System.Windows.Forms.TextBox()
        Me.LabelQuotationNumber = New System.Windows.Forms.Label()
        Me.LabelQuotationStatus = New System.Windows.Forms.Label()
        Me.ComboBoxQuationStatus = New System.Windows.Forms.ComboBox()
        Me.DateTimePickerDateTo = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonUpdate = New System.Windows.Forms.Button()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.TextBoxQuotationNote = New System.Windows.Forms.TextBox()
        Me.LabelNote = New System.Windows.Forms.Label()
        Me.TextBoxQuotationPreparedBy = New System.Windows.Forms.TextBox()
        Me.LabelPreparedBy = New System.Windows.Forms.Label()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.DateTimePickerQuotationDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelQuotationDate = New System.Windows.Forms.Label()
        Me.LabelApprovedBy = New System.Windows.Forms.Label()
        Me.TextBoxQuotationApprovedBy = New System.Windows.Forms.TextBox()
        Me.ComboBoxItemName = New System.Windows.Forms.ComboBox()
        Me.TextBoxQuotationToAddress = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxQuotationTo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DateTimePickerValidTill = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxQuotationTermsAndCondition = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxTotalAmount = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxTotalVAT = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxShippingCost = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxOtherCost = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxTotal = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxDiscount = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxNetPayable = New System.Windows.Forms.TextBox()
        Me.CheckBoxPadPrint = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCustomer = New System.Windows.Forms.ComboBox()
        Me.LabelProductPrice6 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity6 = New System.Windows.Forms.Label()
        Me.LabelProductPrice5 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity5 = New System.Windows.Forms.Label()
        Me.LabelProductPrice4 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity4 = New System.Windows.Forms.Label()
        Me.LabelProductPrice3 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity3 = New System.Windows.Forms.Label()
        Me.LabelProductPrice2 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity2 = New System.Windows.Forms.Label()
        Me.LabelProductPrice1 = New System.Windows.Forms.Label()
        Me.LabelProductQuantity1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductCodeSearch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StockQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InventoryDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VATP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductPrice6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductQuantity6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxTotalQuantity = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxVATPercent = New System.Windows.Forms.TextBox()
        Me.LabelStockStatus = New System.Windows.Forms.Label()
        Me.TextBoxItemCode = New System.Windows.Forms.TextBox()
        Me.LabelItem = New System.Windows.Forms.Label()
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
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 707
        Me.Label2.Text = "Date To"
        '
        'ButtonStockStatus
        '
        Me.ButtonStockStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonStockStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStockStatus.ForeColor = System.Drawing.Color.Green
        Me.ButtonStockStatus.Location = New System.Drawing.Point(948, 123)
        Me.ButtonStockStatus.Name = "ButtonStockStatus"
        Me.ButtonStockStatus.Size = New System.Drawing.Size(159, 31)
        Me.ButtonStockStatus.TabIndex = 703
        Me.ButtonStockStatus.Text = "Stock Status"
        Me.ButtonStockStatus.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClear.Location = New System.Drawing.Point(948, 85)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(159, 30)
        Me.ButtonClear.TabIndex = 702
        Me.ButtonClear.Text = "&Clear All"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonSearch
        '
        Me.ButtonSearch.Location = New System.Drawing.Point(153, 18)
        Me.ButtonSearch.Name = "ButtonSearch"
        Me.ButtonSearch.Size = New System.Drawing.Size(52, 22)
        Me.ButtonSearch.TabIndex = 701
        Me.ButtonSearch.Text = "Search"
        Me.ButtonSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSearch.UseVisualStyleBackColor = True
        '
        'TextBoxQuotationNumber
        '
        Me.TextBoxQuotationNumber.Enabled = False
        Me.TextBoxQuotationNumber.Location = New System.Drawing.Point(297, 5)
        Me.TextBoxQuotationNumber.Name = "TextBoxQuotationNumber"
        Me.TextBoxQuotationNumber.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxQuotationNumber.TabIndex = 0
        '
        'LabelQuotationNumber
        '
        Me.LabelQuotationNumber.AutoSize = True
        Me.LabelQuotationNumber.Location = New System.Drawing.Point(215, 9)
        Me.LabelQuotationNumber.Name = "LabelQuotationNumber"
        Me.LabelQuotationNumber.Size = New System.Drawing.Size(73, 13)
        Me.LabelQuotationNumber.TabIndex = 700
        Me.LabelQuotationNumber.Text = "Quotation No."
        '
        'LabelQuotationStatus
        '
        Me.LabelQuotationStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelQuotationStatus.AutoSize = True
        Me.LabelQuotationStatus.Location = New System.Drawing.Point(417, 313)
        Me.LabelQuotationStatus.Name = "LabelQuotationStatus"
        Me.LabelQuotationStatus.Size = New System.Drawing.Size(86, 13)
        Me.LabelQuotationStatus.TabIndex = 698
        Me.LabelQuotationStatus.Text = "Quotation Status"
        '
        'ComboBoxQuationStatus
        '
        Me.ComboBoxQuationStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxQuationStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxQuationStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxQuationStatus.FormattingEnabled = True
        Me.ComboBoxQuationStatus.Items.AddRange(New Object() {"Approved", "Canceld", "Not Approved", "Pending"})
        Me.ComboBoxQuationStatus.Location = New System.Drawing.Point(509, 310)
        Me.ComboBoxQuationStatus.Name = "ComboBoxQuationStatus"
        Me.ComboBoxQuationStatus.Size = New System.Drawing.Size(152, 21)
        Me.ComboBoxQuationStatus.Sorted = True
        Me.ComboBoxQuationStatus.TabIndex = 697
        '
        'DateTimePickerDateTo
        '
        Me.DateTimePickerDateTo.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateTo.Location = New System.Drawing.Point(66, 32)
        Me.DateTimePickerDateTo.Name = "DateTimePickerDateTo"
        Me.DateTimePickerDateTo.Size = New System.Drawing.Size(82, 20)
        Me.DateTimePickerDateTo.TabIndex = 706
        '
        'DateTimePickerDateFrom
        '
        Me.DateTimePickerDateFrom.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerDateFrom.Location = New System.Drawing.Point(66, 7)
        Me.DateTimePickerDateFrom.Name = "DateTimePickerDateFrom"
        Me.DateTimePickerDateFrom.Size = New System.Drawing.Size(82, 20)
        Me.DateTimePickerDateFrom.TabIndex = 704
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 705
        Me.Label1.Text = "Date From"
        '
        'ButtonUpdate
        '
        Me.ButtonUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUpdate.Location = New System.Drawing.Point(621, 445)
        Me.ButtonUpdate.Name = "ButtonUpdate"
        Me.ButtonUpdate.Size = New System.Drawing.Size(157, 38)
        Me.ButtonUpdate.TabIndex = 708
        Me.ButtonUpdate.Text = "&Update Old Quotation"
        Me.ButtonUpdate.UseVisualStyleBackColor = True
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(462, 445)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(153, 38)
        Me.ButtonPrintPreview.TabIndex = 696
        Me.ButtonPrintPreview.Text = "&Print Preview"
        Me.ButtonPrintPreview.UseVisualStyleBackColor = True
        '
        'TextBoxQuotationNote
        '
        Me.TextBoxQuotationNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxQuotationNote.Location = New System.Drawing.Point(950, 321)
        Me.TextBoxQuotationNote.Multiline = True
        Me.TextBoxQuotationNote.Name = "TextBoxQuotationNote"
        Me.TextBoxQuotationNote.Size = New System.Drawing.Size(155, 102)
        Me.TextBoxQuotationNote.TabIndex = 690
        '
        'LabelNote
        '
        Me.LabelNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNote.AutoSize = True
        Me.LabelNote.Location = New System.Drawing.Point(950, 305)
        Me.LabelNote.Name = "LabelNote"
        Me.LabelNote.Size = New System.Drawing.Size(30, 13)
        Me.LabelNote.TabIndex = 695
        Me.LabelNote.Text = "Note"
        '
        'TextBoxQuotationPreparedBy
        '
        Me.TextBoxQuotationPreparedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxQuotationPreparedBy.Location = New System.Drawing.Point(950, 276)
        Me.TextBoxQuotationPreparedBy.Name = "TextBoxQuotationPreparedBy"
        Me.TextBoxQuotationPreparedBy.Size = New System.Drawing.Size(155, 20)
        Me.TextBoxQuotationPreparedBy.TabIndex = 689
        '
        'LabelPreparedBy
        '
        Me.LabelPreparedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPreparedBy.AutoSize = True
        Me.LabelPreparedBy.Location = New System.Drawing.Point(950, 260)
        Me.LabelPreparedBy.Name = "LabelPreparedBy"
        Me.LabelPreparedBy.Size = New System.Drawing.Size(65, 13)
        Me.LabelPreparedBy.TabIndex = 694
        Me.LabelPreparedBy.Text = "Prepared By"
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Location = New System.Drawing.Point(781, 445)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(161, 38)
        Me.ButtonSave.TabIndex = 691
        Me.ButtonSave.Text = "&Save New Quotation"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'DateTimePickerQuotationDate
        '
        Me.DateTimePickerQuotationDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerQuotationDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerQuotationDate.Location = New System.Drawing.Point(297, 32)
        Me.DateTimePickerQuotationDate.Name = "DateTimePickerQuotationDate"
        Me.DateTimePickerQuotationDate.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePickerQuotationDate.TabIndex = 686
        '
        'LabelQuotationDate
        '
        Me.LabelQuotationDate.AutoSize = True
        Me.LabelQuotationDate.Location = New System.Drawing.Point(215, 36)
        Me.LabelQuotationDate.Name = "LabelQuotationDate"
        Me.LabelQuotationDate.Size = New System.Drawing.Size(79, 13)
        Me.LabelQuotationDate.TabIndex = 693
        Me.LabelQuotationDate.Text = "Quotation Date"
        '
        'LabelApprovedBy
        '
        Me.LabelApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelApprovedBy.AutoSize = True
        Me.LabelApprovedBy.Location = New System.Drawing.Point(417, 337)
        Me.LabelApprovedBy.Name = "LabelApprovedBy"
        Me.LabelApprovedBy.Size = New System.Drawing.Size(68, 13)
        Me.LabelApprovedBy.TabIndex = 684
        Me.LabelApprovedBy.Text = "Approved By"
        '
        'TextBoxQuotationApprovedBy
        '
        Me.TextBoxQuotationApprovedBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxQuotationApprovedBy.Location = New System.Drawing.Point(509, 333)
        Me.TextBoxQuotationApprovedBy.Name = "TextBoxQuotationApprovedBy"
        Me.TextBoxQuotationApprovedBy.Size = New System.Drawing.Size(152, 20)
        Me.TextBoxQuotationApprovedBy.TabIndex = 685
        '
        'ComboBoxItemName
        '
        Me.ComboBoxItemName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxItemName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxItemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxItemName.FormattingEnabled = True
        Me.ComboBoxItemName.Location = New System.Drawing.Point(7, 103)
        Me.ComboBoxItemName.Name = "ComboBoxItemName"
        Me.ComboBoxItemName.Size = New System.Drawing.Size(201, 21)
        Me.ComboBoxItemName.Sorted = True
        Me.ComboBoxItemName.TabIndex = 687
        Me.ComboBoxItemName.Visible = False
        '
        'TextBoxQuotationToAddress
        '
        Me.TextBoxQuotationToAddress.Location = New System.Drawing.Point(737, 4)
        Me.TextBoxQuotationToAddress.Multiline = True
        Me.TextBoxQuotationToAddress.Name = "TextBoxQuotationToAddress"
        Me.TextBoxQuotationToAddress.Size = New System.Drawing.Size(204, 76)
        Me.TextBoxQuotationToAddress.TabIndex = 709
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(404, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 710
        Me.Label3.Text = "Quotation To"
        '
        'TextBoxQuotationTo
        '
        Me.TextBoxQuotationTo.Location = New System.Drawing.Point(478, 28)
        Me.TextBoxQuotationTo.Name = "TextBoxQuotationTo"
        Me.TextBoxQuotationTo.Size = New System.Drawing.Size(204, 20)
        Me.TextBoxQuotationTo.TabIndex = 711
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(689, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 712
        Me.Label4.Text = "Address"
        '
        'DateTimePickerValidTill
        '
        Me.DateTimePickerValidTill.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerValidTill.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerValidTill.Location = New System.Drawing.Point(1010, 5)
        Me.DateTimePickerValidTill.Name = "DateTimePickerValidTill"
        Me.DateTimePickerValidTill.Size = New System.Drawing.Size(82, 20)
        Me.DateTimePickerValidTill.TabIndex = 713
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(951, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 714
        Me.Label5.Text = "Valid Till"
        '
        'TextBoxQuotationTermsAndCondition
        '
        Me.TextBoxQuotationTermsAndCondition.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxQuotationTermsAndCondition.Location = New System.Drawing.Point(145, 305)
        Me.TextBoxQuotationTermsAndCondition.Multiline = True
        Me.TextBoxQuotationTermsAndCondition.Name = "TextBoxQuotationTermsAndCondition"
        Me.TextBoxQuotationTermsAndCondition.Size = New System.Drawing.Size(265, 80)
        Me.TextBoxQuotationTermsAndCondition.TabIndex = 715
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(146, 285)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 716
        Me.Label6.Text = "Terms && Conditions:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(743, 284)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 717
        Me.Label7.Text = "Sub Total"
        '
        'TextBoxTotalAmount
        '
        Me.TextBoxTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalAmount.Location = New System.Drawing.Point(846, 280)
        Me.TextBoxTotalAmount.Name = "TextBoxTotalAmount"
        Me.TextBoxTotalAmount.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxTotalAmount.TabIndex = 718
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(743, 305)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 719
        Me.Label8.Text = "VAT/GST/TAX"
        '
        'TextBoxTotalVAT
        '
        Me.TextBoxTotalVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalVAT.Location = New System.Drawing.Point(846, 301)
        Me.TextBoxTotalVAT.Name = "TextBoxTotalVAT"
        Me.TextBoxTotalVAT.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxTotalVAT.TabIndex = 720
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(743, 326)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 721
        Me.Label9.Text = "Shipping Cost"
        '
        'TextBoxShippingCost
        '
        Me.TextBoxShippingCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxShippingCost.Location = New System.Drawing.Point(846, 322)
        Me.TextBoxShippingCost.Name = "TextBoxShippingCost"
        Me.TextBoxShippingCost.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxShippingCost.TabIndex = 722
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(743, 347)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 723
        Me.Label10.Text = "Other Cost"
        '
        'TextBoxOtherCost
        '
        Me.TextBoxOtherCost.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxOtherCost.Location = New System.Drawing.Point(846, 343)
        Me.TextBoxOtherCost.Name = "TextBoxOtherCost"
        Me.TextBoxOtherCost.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxOtherCost.TabIndex = 724
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(743, 368)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 725
        Me.Label11.Text = "Total"
        '
        'TextBoxTotal
        '
        Me.TextBoxTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotal.Location = New System.Drawing.Point(846, 364)
        Me.TextBoxTotal.Name = "TextBoxTotal"
        Me.TextBoxTotal.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxTotal.TabIndex = 726
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(743, 389)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 727
        Me.Label12.Text = "Discount"
        '
        'TextBoxDiscount
        '
        Me.TextBoxDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDiscount.Location = New System.Drawing.Point(846, 385)
        Me.TextBoxDiscount.Name = "TextBoxDiscount"
        Me.TextBoxDiscount.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxDiscount.TabIndex = 728
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(743, 410)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 729
        Me.Label13.Text = "Net Payable"
        '
        'TextBoxNetPayable
        '
        Me.TextBoxNetPayable.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetPayable.Location = New System.Drawing.Point(846, 406)
        Me.TextBoxNetPayable.Name = "TextBoxNetPayable"
        Me.TextBoxNetPayable.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxNetPayable.TabIndex = 730
        '
        'CheckBoxPadPrint
        '
        Me.CheckBoxPadPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxPadPrint.AutoSize = True
        Me.CheckBoxPadPrint.Location = New System.Drawing.Point(387, 457)
        Me.CheckBoxPadPrint.Name = "CheckBoxPadPrint"
        Me.CheckBoxPadPrint.Size = New System.Drawing.Size(69, 17)
        Me.CheckBoxPadPrint.TabIndex = 731
        Me.CheckBoxPadPrint.Text = "Pad Print"
        Me.CheckBoxPadPrint.UseVisualStyleBackColor = True
        '
        'ComboBoxCustomer
        '
        Me.ComboBoxCustomer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCustomer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCustomer.FormattingEnabled = True
        Me.ComboBoxCustomer.Location = New System.Drawing.Point(478, 4)
        Me.ComboBoxCustomer.Name = "ComboBoxCustomer"
        Me.ComboBoxCustomer.Size = New System.Drawing.Size(204, 21)
        Me.ComboBoxCustomer.Sorted = True
        Me.ComboBoxCustomer.TabIndex = 732
        '
        'LabelProductPrice6
        '
        Me.LabelProductPrice6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductPrice6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductPrice6.Location = New System.Drawing.Point(46, 379)
        Me.LabelProductPrice6.Name = "LabelProductPrice6"
        Me.LabelProductPrice6.Size = New System.Drawing.Size(86, 14)
        Me.LabelProductPrice6.TabIndex = 811
        Me.LabelProductPrice6.Text = "P6"
        Me.LabelProductPrice6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelProductPrice6.Visible = False
        '
        'LabelProductQuantity6
        '
        Me.LabelProductQuantity6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductQuantity6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductQuantity6.Location = New System.Drawing.Point(8, 379)
        Me.LabelProductQuantity6.Name = "LabelProductQuantity6"
        Me.LabelProductQuantity6.Size = New System.Drawing.Size(40, 14)
        Me.LabelProductQuantity6.TabIndex = 810
        Me.LabelProductQuantity6.Text = "Q6"
        Me.LabelProductQuantity6.Visible = False
        '
        'LabelProductPrice5
        '
        Me.LabelProductPrice5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductPrice5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductPrice5.Location = New System.Drawing.Point(46, 360)
        Me.LabelProductPrice5.Name = "LabelProductPrice5"
        Me.LabelProductPrice5.Size = New System.Drawing.Size(86, 14)
        Me.LabelProductPrice5.TabIndex = 809
        Me.LabelProductPrice5.Text = "P4"
        Me.LabelProductPrice5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelProductPrice5.Visible = False
        '
        'LabelProductQuantity5
        '
        Me.LabelProductQuantity5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductQuantity5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductQuantity5.Location = New System.Drawing.Point(8, 360)
        Me.LabelProductQuantity5.Name = "LabelProductQuantity5"
        Me.LabelProductQuantity5.Size = New System.Drawing.Size(40, 14)
        Me.LabelProductQuantity5.TabIndex = 808
        Me.LabelProductQuantity5.Text = "Q5"
        Me.LabelProductQuantity5.Visible = False
        '
        'LabelProductPrice4
        '
        Me.LabelProductPrice4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductPrice4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductPrice4.Location = New System.Drawing.Point(46, 341)
        Me.LabelProductPrice4.Name = "LabelProductPrice4"
        Me.LabelProductPrice4.Size = New System.Drawing.Size(86, 14)
        Me.LabelProductPrice4.TabIndex = 807
        Me.LabelProductPrice4.Text = "P4"
        Me.LabelProductPrice4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelProductPrice4.Visible = False
        '
        'LabelProductQuantity4
        '
        Me.LabelProductQuantity4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductQuantity4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductQuantity4.Location = New System.Drawing.Point(8, 341)
        Me.LabelProductQuantity4.Name = "LabelProductQuantity4"
        Me.LabelProductQuantity4.Size = New System.Drawing.Size(40, 14)
        Me.LabelProductQuantity4.TabIndex = 806
        Me.LabelProductQuantity4.Text = "Q4"
        Me.LabelProductQuantity4.Visible = False
        '
        'LabelProductPrice3
        '
        Me.LabelProductPrice3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductPrice3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductPrice3.Location = New System.Drawing.Point(46, 322)
        Me.LabelProductPrice3.Name = "LabelProductPrice3"
        Me.LabelProductPrice3.Size = New System.Drawing.Size(86, 14)
        Me.LabelProductPrice3.TabIndex = 805
        Me.LabelProductPrice3.Text = "P3"
        Me.LabelProductPrice3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelProductPrice3.Visible = False
        '
        'LabelProductQuantity3
        '
        Me.LabelProductQuantity3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductQuantity3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductQuantity3.Location = New System.Drawing.Point(8, 322)
        Me.LabelProductQuantity3.Name = "LabelProductQuantity3"
        Me.LabelProductQuantity3.Size = New System.Drawing.Size(40, 14)
        Me.LabelProductQuantity3.TabIndex = 804
        Me.LabelProductQuantity3.Text = "Q3"
        Me.LabelProductQuantity3.Visible = False
        '
        'LabelProductPrice2
        '
        Me.LabelProductPrice2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductPrice2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductPrice2.Location = New System.Drawing.Point(46, 303)
        Me.LabelProductPrice2.Name = "LabelProductPrice2"
        Me.LabelProductPrice2.Size = New System.Drawing.Size(86, 14)
        Me.LabelProductPrice2.TabIndex = 803
        Me.LabelProductPrice2.Text = "P2"
        Me.LabelProductPrice2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelProductPrice2.Visible = False
        '
        'LabelProductQuantity2
        '
        Me.LabelProductQuantity2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductQuantity2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductQuantity2.Location = New System.Drawing.Point(8, 303)
        Me.LabelProductQuantity2.Name = "LabelProductQuantity2"
        Me.LabelProductQuantity2.Size = New System.Drawing.Size(40, 14)
        Me.LabelProductQuantity2.TabIndex = 802
        Me.LabelProductQuantity2.Text = "Q2"
        Me.LabelProductQuantity2.Visible = False
        '
        'LabelProductPrice1
        '
        Me.LabelProductPrice1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductPrice1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductPrice1.Location = New System.Drawing.Point(46, 284)
        Me.LabelProductPrice1.Name = "LabelProductPrice1"
        Me.LabelProductPrice1.Size = New System.Drawing.Size(86, 14)
        Me.LabelProductPrice1.TabIndex = 801
        Me.LabelProductPrice1.Text = "P1"
        Me.LabelProductPrice1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelProductPrice1.Visible = False
        '
        'LabelProductQuantity1
        '
        Me.LabelProductQuantity1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelProductQuantity1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductQuantity1.Location = New System.Drawing.Point(8, 284)
        Me.LabelProductQuantity1.Name = "LabelProductQuantity1"
        Me.LabelProductQuantity1.Size = New System.Drawing.Size(40, 14)
        Me.LabelProductQuantity1.TabIndex = 800
        Me.LabelProductQuantity1.Text = "Q1"
        Me.LabelProductQuantity1.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProductCode, Me.ProductCodeSearch, Me.InventoryName, Me.Qty, Me.StockQuantity, Me.Unit, Me.InventoryDetails, Me.AMOUNT, Me.VATP, Me.VAT, Me.Total, Me.Remarks, Me.ProductPrice1, Me.ProductPrice2, Me.ProductPrice3, Me.ProductPrice4, Me.ProductPrice5, Me.ProductPrice6, Me.ProductQuantity1, Me.ProductQuantity2, Me.ProductQuantity3, Me.ProductQuantity4, Me.ProductQuantity5, Me.ProductQuantity6})
        Me.DataGridView1.Location = New System.Drawing.Point(7, 86)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(934, 190)
        Me.DataGridView1.TabIndex = 692
        '
        'ProductCode
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ProductCode.DefaultCellStyle = DataGridViewCellStyle26
        Me.ProductCode.HeaderText = "Code"
        Me.ProductCode.Name = "ProductCode"
        Me.ProductCode.ReadOnly = True
        '
        'ProductCodeSearch
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProductCodeSearch.DefaultCellStyle = DataGridViewCellStyle27
        Me.ProductCodeSearch.HeaderText = "Search"
        Me.ProductCodeSearch.Name = "ProductCodeSearch"
        '
        'InventoryName
        '
        Me.InventoryName.HeaderText = "Item Name"
        Me.InventoryName.Name = "InventoryName"
        Me.InventoryName.Width = 200
        '
        'Qty
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qty.DefaultCellStyle = DataGridViewCellStyle28
        Me.Qty.HeaderText = "Quantity"
        Me.Qty.Name = "Qty"
        '
        'StockQuantity
        '
        Me.StockQuantity.HeaderText = "Stock Quantity"
        Me.StockQuantity.Name = "StockQuantity"
        Me.StockQuantity.ReadOnly = True
        '
        'Unit
        '
        Me.Unit.HeaderText = "Unit"
        Me.Unit.Name = "Unit"
        '
        'InventoryDetails
        '
        Me.InventoryDetails.HeaderText = "Item Details"
        Me.InventoryDetails.Name = "InventoryDetails"
        Me.InventoryDetails.Width = 200
        '
        'AMOUNT
        '
        Me.AMOUNT.HeaderText = "Rate"
        Me.AMOUNT.Name = "AMOUNT"
        Me.AMOUNT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'VATP
        '
        Me.VATP.HeaderText = "VAT%"
        Me.VATP.Name = "VATP"
        '
        'VAT
        '
        Me.VAT.HeaderText = "VAT"
        Me.VAT.Name = "VAT"
        '
        'Total
        '
        Me.Total.HeaderText = "Total"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Remarks
        '
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        '
        'ProductPrice1
        '
        Me.ProductPrice1.HeaderText = "ProductPrice1"
        Me.ProductPrice1.Name = "ProductPrice1"
        '
        'ProductPrice2
        '
        Me.ProductPrice2.HeaderText = "ProductPrice2"
        Me.ProductPrice2.Name = "ProductPrice2"
        '
        'ProductPrice3
        '
        Me.ProductPrice3.HeaderText = "ProductPrice3"
        Me.ProductPrice3.Name = "ProductPrice3"
        '
        'ProductPrice4
        '
        Me.ProductPrice4.HeaderText = "ProductPrice4"
        Me.ProductPrice4.Name = "ProductPrice4"
        '
        'ProductPrice5
        '
        Me.ProductPrice5.HeaderText = "ProductPrice5"
        Me.ProductPrice5.Name = "ProductPrice5"
        '
        'ProductPrice6
        '
        Me.ProductPrice6.HeaderText = "ProductPrice6"
        Me.ProductPrice6.Name = "ProductPrice6"
        '
        'ProductQuantity1
        '
        Me.ProductQuantity1.HeaderText = "ProductQuantity1"
        Me.ProductQuantity1.Name = "ProductQuantity1"
        '
        'ProductQuantity2
        '
        Me.ProductQuantity2.HeaderText = "ProductQuantity2"
        Me.ProductQuantity2.Name = "ProductQuantity2"
        '
        'ProductQuantity3
        '
        Me.ProductQuantity3.HeaderText = "ProductQuantity3"
        Me.ProductQuantity3.Name = "ProductQuantity3"
        '
        'ProductQuantity4
        '
        Me.ProductQuantity4.HeaderText = "ProductQuantity4"
        Me.ProductQuantity4.Name = "ProductQuantity4"
        '
        'ProductQuantity5
        '
        Me.ProductQuantity5.HeaderText = "ProductQuantity5"
        Me.ProductQuantity5.Name = "ProductQuantity5"
        '
        'ProductQuantity6
        '
        Me.ProductQuantity6.HeaderText = "ProductQuantity6"
        Me.ProductQuantity6.Name = "ProductQuantity6"
        '
        'TextBoxTotalQuantity
        '
        Me.TextBoxTotalQuantity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTotalQuantity.Location = New System.Drawing.Point(563, 280)
        Me.TextBoxTotalQuantity.Name = "TextBoxTotalQuantity"
        Me.TextBoxTotalQuantity.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxTotalQuantity.TabIndex = 812
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(484, 283)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 813
        Me.Label14.Text = "Total Quantity"
        '
        'TextBoxVATPercent
        '
        Me.TextBoxVATPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxVATPercent.Location = New System.Drawing.Point(667, 301)
        Me.TextBoxVATPercent.Name = "TextBoxVATPercent"
        Me.TextBoxVATPercent.Size = New System.Drawing.Size(67, 20)
        Me.TextBoxVATPercent.TabIndex = 814
        '
        'LabelStockStatus
        '
        Me.LabelStockStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelStockStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStockStatus.Location = New System.Drawing.Point(947, 167)
        Me.LabelStockStatus.Name = "LabelStockStatus"
        Me.LabelStockStatus.Size = New System.Drawing.Size(158, 77)
        Me.LabelStockStatus.TabIndex = 815
        Me.LabelStockStatus.Text = "Stock List"
        '
        'TextBoxItemCode
        '
        Me.TextBoxItemCode.AcceptsReturn = True
        Me.TextBoxItemCode.BackColor = System.Drawing.Color.LightYellow
        Me.TextBoxItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxItemCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxItemCode.Location = New System.Drawing.Point(148, 60)
        Me.TextBoxItemCode.MaxLength = 100
        Me.TextBoxItemCode.Name = "TextBoxItemCode"
        Me.TextBoxItemCode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxItemCode.Size = New System.Drawing.Size(100, 24)
        Me.TextBoxItemCode.TabIndex = 816
        Me.TextBoxItemCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelItem
        '
        Me.LabelItem.AutoSize = True
        Me.LabelItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem.ForeColor = System.Drawing.Color.Navy
        Me.LabelItem.Location = New System.Drawing.Point(74, 66)
        Me.LabelItem.Name = "LabelItem"
        Me.LabelItem.Size = New System.Drawing.Size(68, 13)
        Me.LabelItem.TabIndex = 817
        Me.LabelItem.Text = "Item Code:"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn1.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pack Size"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit (T.P.)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewTextBoxColumn7.HeaderText = "Unit VAT"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total (T.P.)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "ProductPrice1"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "ProductPrice2"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "ProductPrice3"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "ProductPrice4"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "ProductPrice5"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "ProductPrice6"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "ProductQuantity1"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "ProductQuantity2"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "ProductQuantity3"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "ProductQuantity4"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "ProductQuantity5"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "ProductQuantity6"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "ProductQuantity5"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "ProductQuantity6"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'InventoryPriceQuotation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1109, 488)
        Me.Controls.Add(Me.LabelItem)
        Me.Controls.Add(Me.TextBoxItemCode)
        Me.Controls.Add(Me.LabelStockStatus)
        Me.Controls.Add(Me.TextBoxVATPercent)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBoxTotalQuantity)
        Me.Controls.Add(Me.LabelProductPrice6)
        Me.Controls.Add(Me.LabelProductQuantity6)
        Me.Controls.Add(Me.LabelProductPrice5)
        Me.Controls.Add(Me.LabelProductQuantity5)
        Me.Controls.Add(Me.LabelProductPrice4)
        Me.Controls.Add(Me.LabelProductQuantity4)
        Me.Controls.Add(Me.LabelProductPrice3)
        Me.Controls.Add(Me.LabelProductQuantity3)
        Me.Controls.Add(Me.LabelProductPrice2)
        Me.Controls.Add(Me.LabelProductQuantity2)
        Me.Controls.Add(Me.LabelProductPrice1)
        Me.Controls.Add(Me.LabelProductQuantity1)
        Me.Controls.Add(Me.ComboBoxCustomer)
        Me.Controls.Add(Me.CheckBoxPadPrint)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBoxNetPayable)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBoxDiscount)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxTotal)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxOtherCost)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxShippingCost)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxTotalVAT)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxTotalAmount)
        Me.Controls.Add(Me.TextBoxQuotationTermsAndCondition)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DateTimePickerValidTill)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxQuotationTo)
        Me.Controls.Add(Me.TextBoxQuotationToAddress)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonStockStatus)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonSearch)
        Me.Controls.Add(Me.TextBoxQuotationNumber)
        Me.Controls.Add(Me.LabelQuotationNumber)
        Me.Controls.Add(Me.LabelQuotationStatus)
        Me.Controls.Add(Me.ComboBoxQuationStatus)
        Me.Controls.Add(Me.DateTimePickerDateTo)
        Me.Controls.Add(Me.DateTimePickerDateFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonUpdate)
        Me.Controls.Add(Me.ButtonPrintPreview)
        Me.Controls.Add(Me.TextBoxQuotationNote)
        Me.Controls.Add(Me.LabelNote)
        Me.Controls.Add(Me.TextBoxQuotationPreparedBy)
        Me.Controls.Add(Me.LabelPreparedBy)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.DateTimePickerQuotationDate)
        Me.Controls.Add(Me.LabelQuotationDate)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LabelApprovedBy)
        Me.Controls.Add(Me.TextBoxQuotationApprovedBy)
        Me.Controls.Add(Me.ComboBoxItemName)
        Me.Name = "InventoryPriceQuotation"
        Me.Text = "Price Quotation"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
