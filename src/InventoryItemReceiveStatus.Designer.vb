<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryItemReceiveStatus
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ButtonPrintPreview = New System.Windows.Forms.Button()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonAllBranchItemReceive = New System.Windows.Forms.Button()
        Me.TextBoxNetInvoiceAmount = New System.Windows.Forms.TextBox()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxStatusOf = New System.Windows.Forms.ComboBox()
        Me.TextBoxCompanyType = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonItemReceiveSupplierWise = New System.Windows.Forms.Button()
        Me.ButtonItemReceive = New System.Windows.Forms.Button()
        Me.ButtonItemReceiveSupplier = New System.Windows.Forms.Button()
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
        Me.CHALLAN_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVE_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GRN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ORDER_REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SUPPLIER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LessDiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalVATModified = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetInvoiceAmountModified = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceDueDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RECEIVED_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReturnQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonPrintPreview
        '
        Me.ButtonPrintPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonPrintPreview.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonPrintPreview.Location = New System.Drawing.Point(295, 34)
        Me.ButtonPrintPreview.Name = "ButtonPrintPreview"
        Me.ButtonPrintPreview.Size = New System.Drawing.Size(97, 25)
        Me.ButtonPrintPreview.TabIndex = 770
        Me.ButtonPrintPreview.Text = "&Print Preview"
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(844, 42)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(202, 43)
        Me.GroupBoxSearch.TabIndex = 767
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(7, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(187, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'ButtonShow
        '
        Me.ButtonShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(220, 34)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(73, 25)
        Me.ButtonShow.TabIndex = 765
        Me.ButtonShow.Text = "&Show"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(111, 63)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(105, 22)
        Me.DTPTo.TabIndex = 764
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateTo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateTo.Location = New System.Drawing.Point(46, 66)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(57, 16)
        Me.LabelDateTo.TabIndex = 763
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(111, 35)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(105, 22)
        Me.DTPFrom.TabIndex = 762
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CHALLAN_NUMBER, Me.RECEIVE_DATE, Me.GRN, Me.ORDER_REF_NUMBER, Me.InvoiceType, Me.SUPPLIER, Me.LessDiscountAmount, Me.TotalVATModified, Me.NetInvoiceAmountModified, Me.InvoiceDueDate, Me.RECEIVED_BY, Me.ReceiveQuantity, Me.ReturnQuantity})
        Me.DataGridView1.Location = New System.Drawing.Point(6, 93)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(1040, 310)
        Me.DataGridView1.TabIndex = 766
        '
        'ButtonAllBranchItemReceive
        '
        Me.ButtonAllBranchItemReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonAllBranchItemReceive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonAllBranchItemReceive.Location = New System.Drawing.Point(219, 62)
        Me.ButtonAllBranchItemReceive.Name = "ButtonAllBranchItemReceive"
        Me.ButtonAllBranchItemReceive.Size = New System.Drawing.Size(173, 25)
        Me.ButtonAllBranchItemReceive.TabIndex = 771
        Me.ButtonAllBranchItemReceive.Text = "&All Branch Item Receive"
        '
        'TextBoxNetInvoiceAmount
        '
        Me.TextBoxNetInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxNetInvoiceAmount.Enabled = False
        Me.TextBoxNetInvoiceAmount.Location = New System.Drawing.Point(909, 409)
        Me.TextBoxNetInvoiceAmount.Name = "TextBoxNetInvoiceAmount"
        Me.TextBoxNetInvoiceAmount.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxNetInvoiceAmount.TabIndex = 768
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LabelDateFrom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDateFrom.Location = New System.Drawing.Point(32, 38)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(71, 16)
        Me.LabelDateFrom.TabIndex = 761
        Me.LabelDateFrom.Text = "Date From"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(629, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 16)
        Me.Label1.TabIndex = 760
        Me.Label1.Text = "Status of"
        '
        'ComboBoxStatusOf
        '
        Me.ComboBoxStatusOf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxStatusOf.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxStatusOf.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxStatusOf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStatusOf.FormattingEnabled = True
        Me.ComboBoxStatusOf.Location = New System.Drawing.Point(694, 7)
        Me.ComboBoxStatusOf.Name = "ComboBoxStatusOf"
        Me.ComboBoxStatusOf.Size = New System.Drawing.Size(352, 21)
        Me.ComboBoxStatusOf.Sorted = True
        Me.ComboBoxStatusOf.TabIndex = 757
        '
        'TextBoxCompanyType
        '
        Me.TextBoxCompanyType.Enabled = False
        Me.TextBoxCompanyType.Location = New System.Drawing.Point(110, 7)
        Me.TextBoxCompanyType.Name = "TextBoxCompanyType"
        Me.TextBoxCompanyType.Size = New System.Drawing.Size(106, 20)
        Me.TextBoxCompanyType.TabIndex = 759
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(7, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 16)
        Me.Label2.TabIndex = 758
        Me.Label2.Text = "Company Type"
        '
        'ButtonItemReceiveSupplierWise
        '
        Me.ButtonItemReceiveSupplierWise.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonItemReceiveSupplierWise.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonItemReceiveSupplierWise.Location = New System.Drawing.Point(394, 62)
        Me.ButtonItemReceiveSupplierWise.Name = "ButtonItemReceiveSupplierWise"
        Me.ButtonItemReceiveSupplierWise.Size = New System.Drawing.Size(292, 25)
        Me.ButtonItemReceiveSupplierWise.TabIndex = 772
        Me.ButtonItemReceiveSupplierWise.Text = "&All Branch Item Receive Supplier Wise"
        '
        'ButtonItemReceive
        '
        Me.ButtonItemReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonItemReceive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonItemReceive.Location = New System.Drawing.Point(394, 34)
        Me.ButtonItemReceive.Name = "ButtonItemReceive"
        Me.ButtonItemReceive.Size = New System.Drawing.Size(101, 25)
        Me.ButtonItemReceive.TabIndex = 773
        Me.ButtonItemReceive.Text = "Item Receive"
        '
        'ButtonItemReceiveSupplier
        '
        Me.ButtonItemReceiveSupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.ButtonItemReceiveSupplier.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonItemReceiveSupplier.Location = New System.Drawing.Point(497, 34)
        Me.ButtonItemReceiveSupplier.Name = "ButtonItemReceiveSupplier"
        Me.ButtonItemReceiveSupplier.Size = New System.Drawing.Size(189, 25)
        Me.ButtonItemReceiveSupplier.TabIndex = 774
        Me.ButtonItemReceiveSupplier.Text = "Item Receive Supplier Wise"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 125
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Item Name"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 250
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle11.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn3.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 125
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Unit Cost"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Sales Price"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Begining Stock"
        Me.DataGridViewTextBoxColumn6.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn7.HeaderText = "Stock IN"
        Me.DataGridViewTextBoxColumn7.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Stock OUT"
        Me.DataGridViewTextBoxColumn8.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle13.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn9.HeaderText = "Current Stock"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Purchase Stock Value"
        Me.DataGridViewTextBoxColumn10.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 125
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Sales Stock Value"
        Me.DataGridViewTextBoxColumn11.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 125
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Receive Quantity"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Return Quantity"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'CHALLAN_NUMBER
        '
        Me.CHALLAN_NUMBER.HeaderText = "Invoice No"
        Me.CHALLAN_NUMBER.MinimumWidth = 6
        Me.CHALLAN_NUMBER.Name = "CHALLAN_NUMBER"
        Me.CHALLAN_NUMBER.ReadOnly = True
        Me.CHALLAN_NUMBER.Width = 125
        '
        'RECEIVE_DATE
        '
        Me.RECEIVE_DATE.HeaderText = "Receive Date"
        Me.RECEIVE_DATE.MinimumWidth = 6
        Me.RECEIVE_DATE.Name = "RECEIVE_DATE"
        Me.RECEIVE_DATE.ReadOnly = True
        Me.RECEIVE_DATE.Width = 300
        '
        'GRN
        '
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.Format = "yyyy-MM-dd hh:mm:ss.fff tt"
        Me.GRN.DefaultCellStyle = DataGridViewCellStyle14
        Me.GRN.HeaderText = "GRN"
        Me.GRN.MinimumWidth = 6
        Me.GRN.Name = "GRN"
        Me.GRN.ReadOnly = True
        Me.GRN.Width = 150
        '
        'ORDER_REF_NUMBER
        '
        Me.ORDER_REF_NUMBER.HeaderText = "Order No"
        Me.ORDER_REF_NUMBER.MinimumWidth = 6
        Me.ORDER_REF_NUMBER.Name = "ORDER_REF_NUMBER"
        Me.ORDER_REF_NUMBER.ReadOnly = True
        Me.ORDER_REF_NUMBER.Width = 120
        '
        'InvoiceType
        '
        Me.InvoiceType.HeaderText = "Invoice Type"
        Me.InvoiceType.MinimumWidth = 6
        Me.InvoiceType.Name = "InvoiceType"
        Me.InvoiceType.ReadOnly = True
        Me.InvoiceType.Width = 120
        '
        'SUPPLIER
        '
        Me.SUPPLIER.HeaderText = "Supplier"
        Me.SUPPLIER.MinimumWidth = 6
        Me.SUPPLIER.Name = "SUPPLIER"
        Me.SUPPLIER.ReadOnly = True
        Me.SUPPLIER.Width = 120
        '
        'LessDiscountAmount
        '
        Me.LessDiscountAmount.HeaderText = "Discount Amount"
        Me.LessDiscountAmount.MinimumWidth = 6
        Me.LessDiscountAmount.Name = "LessDiscountAmount"
        Me.LessDiscountAmount.ReadOnly = True
        Me.LessDiscountAmount.Width = 125
        '
        'TotalVATModified
        '
        Me.TotalVATModified.HeaderText = "VAT"
        Me.TotalVATModified.MinimumWidth = 6
        Me.TotalVATModified.Name = "TotalVATModified"
        Me.TotalVATModified.ReadOnly = True
        Me.TotalVATModified.Width = 125
        '
        'NetInvoiceAmountModified
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NetInvoiceAmountModified.DefaultCellStyle = DataGridViewCellStyle15
        Me.NetInvoiceAmountModified.HeaderText = "Invoice Amount"
        Me.NetInvoiceAmountModified.MinimumWidth = 6
        Me.NetInvoiceAmountModified.Name = "NetInvoiceAmountModified"
        Me.NetInvoiceAmountModified.ReadOnly = True
        Me.NetInvoiceAmountModified.Width = 120
        '
        'InvoiceDueDate
        '
        Me.InvoiceDueDate.HeaderText = "Due Date"
        Me.InvoiceDueDate.MinimumWidth = 6
        Me.InvoiceDueDate.Name = "InvoiceDueDate"
        Me.InvoiceDueDate.ReadOnly = True
        Me.InvoiceDueDate.Width = 125
        '
        'RECEIVED_BY
        '
        Me.RECEIVED_BY.HeaderText = "Received By"
        Me.RECEIVED_BY.MinimumWidth = 6
        Me.RECEIVED_BY.Name = "RECEIVED_BY"
        Me.RECEIVED_BY.ReadOnly = True
        Me.RECEIVED_BY.Width = 125
        '
        'ReceiveQuantity
        '
        Me.ReceiveQuantity.HeaderText = "Receive Quantity"
        Me.ReceiveQuantity.Name = "ReceiveQuantity"
        Me.ReceiveQuantity.ReadOnly = True
        '
        'ReturnQuantity
        '
        Me.ReturnQuantity.HeaderText = "Return Quantity"
        Me.ReturnQuantity.Name = "ReturnQuantity"
        Me.ReturnQuantity.ReadOnly = True
        '
        'InventoryItemReceiveStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1052, 450)
        Me.Controls.Add(Me.ButtonItemReceiveSupplier)
        Me.Controls.Add(Me.ButtonItemReceive)
        Me.Controls.Add(Me.ButtonItemReceiveSupplierWise)
        Me.Controls.Add(Me.ButtonPrintPreview)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ButtonAllBranchItemReceive)
        Me.Controls.Add(Me.TextBoxNetInvoiceAmount)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxStatusOf)
        Me.Controls.Add(Me.TextBoxCompanyType)
        Me.Controls.Add(Me.Label2)
        Me.Name = "InventoryItemReceiveStatus"
        Me.Text = "Inventory Item Receive Status"
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonPrintPreview As Button
    Friend WithEvents GroupBoxSearch As GroupBox
    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents ButtonShow As Button
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents LabelDateTo As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents ButtonAllBranchItemReceive As Button
    Friend WithEvents TextBoxNetInvoiceAmount As TextBox
    Friend WithEvents LabelDateFrom As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBoxStatusOf As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents TextBoxCompanyType As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents ButtonItemReceiveSupplierWise As Button
    Friend WithEvents ButtonItemReceive As Button
    Friend WithEvents ButtonItemReceiveSupplier As Button
    Friend WithEvents CHALLAN_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents RECEIVE_DATE As DataGridViewTextBoxColumn
    Friend WithEvents GRN As DataGridViewTextBoxColumn
    Friend WithEvents ORDER_REF_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents InvoiceType As DataGridViewTextBoxColumn
    Friend WithEvents SUPPLIER As DataGridViewTextBoxColumn
    Friend WithEvents LessDiscountAmount As DataGridViewTextBoxColumn
    Friend WithEvents TotalVATModified As DataGridViewTextBoxColumn
    Friend WithEvents NetInvoiceAmountModified As DataGridViewTextBoxColumn
    Friend WithEvents InvoiceDueDate As DataGridViewTextBoxColumn
    Friend WithEvents RECEIVED_BY As DataGridViewTextBoxColumn
    Friend WithEvents ReceiveQuantity As DataGridViewTextBoxColumn
    Friend WithEvents ReturnQuantity As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
End Class
