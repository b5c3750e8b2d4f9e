Partial Class CustomerInvoiceSetting
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelList = New System.Windows.Forms.Label()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.InvoiceActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.CheckBoxInvoiceActive = New System.Windows.Forms.CheckBox()
        Me.ComboBoxInvoiceForCustomer = New System.Windows.Forms.ComboBox()
        Me.TextBoxInvoiceForCustomer = New System.Windows.Forms.TextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceTo = New System.Windows.Forms.TextBox()
        Me.ComboBoxInvoiceType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceToEmail = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceSubject = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceReference = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceBody = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceHeader = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceFooter = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceTotalBill = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceCharges = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceDiscount = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceVat = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNetBill = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceVatP = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceRemarks = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxItemBill = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceItem = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceItemQty = New System.Windows.Forms.TextBox()
        Me.TextBoxInvoiceItemQtyUnit = New System.Windows.Forms.TextBox()
        Me.TextBoxInvoiceItemUnitPrice = New System.Windows.Forms.TextBox()
        Me.ButtonItemAdd = New System.Windows.Forms.Button()
        Me.ButtonItemDelete = New System.Windows.Forms.Button()
        Me.ButtonShowInvoice = New System.Windows.Forms.Button()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ButtonCreateInvoice = New System.Windows.Forms.Button()
        Me.ButtonCreateInvoiceAll = New System.Windows.Forms.Button()
        Me.CheckBoxSendMail = New System.Windows.Forms.CheckBox()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.DateTimePickerInvoiceDate = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerInvoiceTime = New System.Windows.Forms.DateTimePicker()
        Me.ButtonSendMail = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceItemDetails = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNo = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ButtonMonthTagSubject = New System.Windows.Forms.Button()
        Me.ButtonMonthTagHeader = New System.Windows.Forms.Button()
        Me.ButtonMonthTagBody = New System.Windows.Forms.Button()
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
        Me.InvoiceNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvInvoiceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvInvoiceForCustomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvCustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceItemNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceItemQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceItemQtyUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceItemUnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceItemTotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceItemDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceForCustomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceSubject = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InvoiceToEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelList
        '
        Me.LabelList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LabelList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelList.ForeColor = System.Drawing.Color.Black
        Me.LabelList.Location = New System.Drawing.Point(761, 25)
        Me.LabelList.Name = "LabelList"
        Me.LabelList.Size = New System.Drawing.Size(197, 24)
        Me.LabelList.TabIndex = 261
        Me.LabelList.Text = "Invoice List"
        Me.LabelList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(964, 11)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(131, 43)
        Me.GroupBoxSearch.TabIndex = 260
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(7, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(121, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label15.Location = New System.Drawing.Point(756, -1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(3, 538)
        Me.Label15.TabIndex = 259
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label14.Location = New System.Drawing.Point(4, 484)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(752, 3)
        Me.Label14.TabIndex = 258
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceForCustomer, Me.CustomerName, Me.InvoiceType, Me.InvoiceSubject, Me.InvoiceToEmail, Me.InvoiceActive})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(761, 60)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(332, 151)
        Me.DataGridView1.TabIndex = 254
        '
        'InvoiceActive
        '
        Me.InvoiceActive.HeaderText = "Active"
        Me.InvoiceActive.Name = "InvoiceActive"
        Me.InvoiceActive.ReadOnly = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(659, 490)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 31)
        Me.btnSave.TabIndex = 253
        Me.btnSave.Text = "&Save Setting"
        '
        'CheckBoxInvoiceActive
        '
        Me.CheckBoxInvoiceActive.AutoSize = True
        Me.CheckBoxInvoiceActive.Checked = True
        Me.CheckBoxInvoiceActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxInvoiceActive.Location = New System.Drawing.Point(116, 127)
        Me.CheckBoxInvoiceActive.Name = "CheckBoxInvoiceActive"
        Me.CheckBoxInvoiceActive.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxInvoiceActive.TabIndex = 262
        Me.CheckBoxInvoiceActive.Text = "Active"
        Me.CheckBoxInvoiceActive.UseVisualStyleBackColor = True
        '
        'ComboBoxInvoiceForCustomer
        '
        Me.ComboBoxInvoiceForCustomer.FormattingEnabled = True
        Me.ComboBoxInvoiceForCustomer.Location = New System.Drawing.Point(114, 7)
        Me.ComboBoxInvoiceForCustomer.Name = "ComboBoxInvoiceForCustomer"
        Me.ComboBoxInvoiceForCustomer.Size = New System.Drawing.Size(533, 21)
        Me.ComboBoxInvoiceForCustomer.TabIndex = 263
        '
        'TextBoxInvoiceForCustomer
        '
        Me.TextBoxInvoiceForCustomer.Location = New System.Drawing.Point(650, 7)
        Me.TextBoxInvoiceForCustomer.Name = "TextBoxInvoiceForCustomer"
        Me.TextBoxInvoiceForCustomer.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxInvoiceForCustomer.TabIndex = 265
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceItemNo, Me.InvoiceItem, Me.InvoiceItemQty, Me.InvoiceItemQtyUnit, Me.InvoiceItemUnitPrice, Me.InvoiceItemTotalPrice, Me.InvoiceItemDetails})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView2.Location = New System.Drawing.Point(116, 328)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView2.Size = New System.Drawing.Size(636, 15)
        Me.DataGridView2.TabIndex = 266
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 267
        Me.Label1.Text = "Customer"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 270
        Me.Label2.Text = "Invoice Type"
        '
        'TextBoxInvoiceTo
        '
        Me.TextBoxInvoiceTo.Location = New System.Drawing.Point(335, 73)
        Me.TextBoxInvoiceTo.Multiline = True
        Me.TextBoxInvoiceTo.Name = "TextBoxInvoiceTo"
        Me.TextBoxInvoiceTo.Size = New System.Drawing.Size(416, 68)
        Me.TextBoxInvoiceTo.TabIndex = 269
        '
        'ComboBoxInvoiceType
        '
        Me.ComboBoxInvoiceType.FormattingEnabled = True
        Me.ComboBoxInvoiceType.Items.AddRange(New Object() {"", "Monthly Maintenance"})
        Me.ComboBoxInvoiceType.Location = New System.Drawing.Point(114, 73)
        Me.ComboBoxInvoiceType.Name = "ComboBoxInvoiceType"
        Me.ComboBoxInvoiceType.Size = New System.Drawing.Size(150, 21)
        Me.ComboBoxInvoiceType.TabIndex = 268
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(271, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 272
        Me.Label3.Text = "Invoice To"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 274
        Me.Label4.Text = "Email To"
        '
        'TextBoxInvoiceToEmail
        '
        Me.TextBoxInvoiceToEmail.Location = New System.Drawing.Point(114, 146)
        Me.TextBoxInvoiceToEmail.Name = "TextBoxInvoiceToEmail"
        Me.TextBoxInvoiceToEmail.Size = New System.Drawing.Size(636, 20)
        Me.TextBoxInvoiceToEmail.TabIndex = 273
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 276
        Me.Label5.Text = "Subject"
        '
        'TextBoxInvoiceSubject
        '
        Me.TextBoxInvoiceSubject.Location = New System.Drawing.Point(114, 168)
        Me.TextBoxInvoiceSubject.Name = "TextBoxInvoiceSubject"
        Me.TextBoxInvoiceSubject.Size = New System.Drawing.Size(565, 20)
        Me.TextBoxInvoiceSubject.TabIndex = 275
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 278
        Me.Label6.Text = "Reference"
        '
        'TextBoxInvoiceReference
        '
        Me.TextBoxInvoiceReference.Location = New System.Drawing.Point(114, 191)
        Me.TextBoxInvoiceReference.Name = "TextBoxInvoiceReference"
        Me.TextBoxInvoiceReference.Size = New System.Drawing.Size(636, 20)
        Me.TextBoxInvoiceReference.TabIndex = 277
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 218)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 280
        Me.Label7.Text = "Body"
        '
        'TextBoxInvoiceBody
        '
        Me.TextBoxInvoiceBody.Location = New System.Drawing.Point(114, 214)
        Me.TextBoxInvoiceBody.Multiline = True
        Me.TextBoxInvoiceBody.Name = "TextBoxInvoiceBody"
        Me.TextBoxInvoiceBody.Size = New System.Drawing.Size(638, 64)
        Me.TextBoxInvoiceBody.TabIndex = 279
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 284
        Me.Label9.Text = "Header"
        '
        'TextBoxInvoiceHeader
        '
        Me.TextBoxInvoiceHeader.Location = New System.Drawing.Point(114, 32)
        Me.TextBoxInvoiceHeader.Multiline = True
        Me.TextBoxInvoiceHeader.Name = "TextBoxInvoiceHeader"
        Me.TextBoxInvoiceHeader.Size = New System.Drawing.Size(565, 37)
        Me.TextBoxInvoiceHeader.TabIndex = 283
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 410)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 286
        Me.Label8.Text = "Footer"
        '
        'TextBoxInvoiceFooter
        '
        Me.TextBoxInvoiceFooter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceFooter.Location = New System.Drawing.Point(8, 429)
        Me.TextBoxInvoiceFooter.Multiline = True
        Me.TextBoxInvoiceFooter.Name = "TextBoxInvoiceFooter"
        Me.TextBoxInvoiceFooter.Size = New System.Drawing.Size(552, 52)
        Me.TextBoxInvoiceFooter.TabIndex = 285
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(568, 416)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 292
        Me.Label10.Text = "Total Bill"
        '
        'TextBoxInvoiceTotalBill
        '
        Me.TextBoxInvoiceTotalBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceTotalBill.Enabled = False
        Me.TextBoxInvoiceTotalBill.Location = New System.Drawing.Point(622, 413)
        Me.TextBoxInvoiceTotalBill.Name = "TextBoxInvoiceTotalBill"
        Me.TextBoxInvoiceTotalBill.Size = New System.Drawing.Size(129, 20)
        Me.TextBoxInvoiceTotalBill.TabIndex = 291
        Me.TextBoxInvoiceTotalBill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(568, 393)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 290
        Me.Label11.Text = "Charges"
        '
        'TextBoxInvoiceCharges
        '
        Me.TextBoxInvoiceCharges.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceCharges.Location = New System.Drawing.Point(676, 391)
        Me.TextBoxInvoiceCharges.Name = "TextBoxInvoiceCharges"
        Me.TextBoxInvoiceCharges.Size = New System.Drawing.Size(75, 20)
        Me.TextBoxInvoiceCharges.TabIndex = 289
        Me.TextBoxInvoiceCharges.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(568, 371)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 288
        Me.Label12.Text = "Discount"
        '
        'TextBoxInvoiceDiscount
        '
        Me.TextBoxInvoiceDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceDiscount.Location = New System.Drawing.Point(676, 369)
        Me.TextBoxInvoiceDiscount.Name = "TextBoxInvoiceDiscount"
        Me.TextBoxInvoiceDiscount.Size = New System.Drawing.Size(75, 20)
        Me.TextBoxInvoiceDiscount.TabIndex = 287
        Me.TextBoxInvoiceDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(657, 440)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 13)
        Me.Label13.TabIndex = 294
        Me.Label13.Text = "%"
        '
        'TextBoxInvoiceVat
        '
        Me.TextBoxInvoiceVat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceVat.Location = New System.Drawing.Point(676, 437)
        Me.TextBoxInvoiceVat.Name = "TextBoxInvoiceVat"
        Me.TextBoxInvoiceVat.Size = New System.Drawing.Size(75, 20)
        Me.TextBoxInvoiceVat.TabIndex = 293
        Me.TextBoxInvoiceVat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(568, 462)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.TabIndex = 296
        Me.Label16.Text = "Net Bill"
        '
        'TextBoxInvoiceNetBill
        '
        Me.TextBoxInvoiceNetBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceNetBill.Enabled = False
        Me.TextBoxInvoiceNetBill.Location = New System.Drawing.Point(622, 459)
        Me.TextBoxInvoiceNetBill.Name = "TextBoxInvoiceNetBill"
        Me.TextBoxInvoiceNetBill.Size = New System.Drawing.Size(129, 20)
        Me.TextBoxInvoiceNetBill.TabIndex = 295
        Me.TextBoxInvoiceNetBill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(568, 440)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 13)
        Me.Label17.TabIndex = 298
        Me.Label17.Text = "Vat"
        '
        'TextBoxInvoiceVatP
        '
        Me.TextBoxInvoiceVatP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceVatP.Location = New System.Drawing.Point(622, 437)
        Me.TextBoxInvoiceVatP.Name = "TextBoxInvoiceVatP"
        Me.TextBoxInvoiceVatP.Size = New System.Drawing.Size(33, 20)
        Me.TextBoxInvoiceVatP.TabIndex = 297
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(18, 371)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 13)
        Me.Label18.TabIndex = 300
        Me.Label18.Text = "Remarks"
        '
        'TextBoxInvoiceRemarks
        '
        Me.TextBoxInvoiceRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceRemarks.Location = New System.Drawing.Point(115, 371)
        Me.TextBoxInvoiceRemarks.Multiline = True
        Me.TextBoxInvoiceRemarks.Name = "TextBoxInvoiceRemarks"
        Me.TextBoxInvoiceRemarks.Size = New System.Drawing.Size(262, 51)
        Me.TextBoxInvoiceRemarks.TabIndex = 299
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(568, 348)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 302
        Me.Label19.Text = "Item Bill"
        '
        'TextBoxItemBill
        '
        Me.TextBoxItemBill.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxItemBill.Enabled = False
        Me.TextBoxItemBill.Location = New System.Drawing.Point(622, 346)
        Me.TextBoxItemBill.Name = "TextBoxItemBill"
        Me.TextBoxItemBill.Size = New System.Drawing.Size(129, 20)
        Me.TextBoxItemBill.TabIndex = 301
        Me.TextBoxItemBill.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(657, 371)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(10, 13)
        Me.Label20.TabIndex = 303
        Me.Label20.Text = "-"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(657, 394)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 13)
        Me.Label21.TabIndex = 304
        Me.Label21.Text = "+"
        '
        'TextBoxInvoiceItem
        '
        Me.TextBoxInvoiceItem.Location = New System.Drawing.Point(115, 282)
        Me.TextBoxInvoiceItem.Name = "TextBoxInvoiceItem"
        Me.TextBoxInvoiceItem.Size = New System.Drawing.Size(281, 20)
        Me.TextBoxInvoiceItem.TabIndex = 305
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(18, 286)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 306
        Me.Label22.Text = "Item"
        '
        'TextBoxInvoiceItemQty
        '
        Me.TextBoxInvoiceItemQty.Location = New System.Drawing.Point(115, 306)
        Me.TextBoxInvoiceItemQty.Name = "TextBoxInvoiceItemQty"
        Me.TextBoxInvoiceItemQty.Size = New System.Drawing.Size(48, 20)
        Me.TextBoxInvoiceItemQty.TabIndex = 307
        '
        'TextBoxInvoiceItemQtyUnit
        '
        Me.TextBoxInvoiceItemQtyUnit.Location = New System.Drawing.Point(194, 306)
        Me.TextBoxInvoiceItemQtyUnit.Name = "TextBoxInvoiceItemQtyUnit"
        Me.TextBoxInvoiceItemQtyUnit.Size = New System.Drawing.Size(55, 20)
        Me.TextBoxInvoiceItemQtyUnit.TabIndex = 308
        '
        'TextBoxInvoiceItemUnitPrice
        '
        Me.TextBoxInvoiceItemUnitPrice.Location = New System.Drawing.Point(310, 306)
        Me.TextBoxInvoiceItemUnitPrice.Name = "TextBoxInvoiceItemUnitPrice"
        Me.TextBoxInvoiceItemUnitPrice.Size = New System.Drawing.Size(86, 20)
        Me.TextBoxInvoiceItemUnitPrice.TabIndex = 309
        '
        'ButtonItemAdd
        '
        Me.ButtonItemAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonItemAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonItemAdd.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonItemAdd.Location = New System.Drawing.Point(693, 303)
        Me.ButtonItemAdd.Name = "ButtonItemAdd"
        Me.ButtonItemAdd.Size = New System.Drawing.Size(58, 22)
        Me.ButtonItemAdd.TabIndex = 769
        Me.ButtonItemAdd.Text = "&Add"
        Me.ButtonItemAdd.UseVisualStyleBackColor = False
        '
        'ButtonItemDelete
        '
        Me.ButtonItemDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonItemDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonItemDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonItemDelete.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonItemDelete.Location = New System.Drawing.Point(113, 346)
        Me.ButtonItemDelete.Name = "ButtonItemDelete"
        Me.ButtonItemDelete.Size = New System.Drawing.Size(50, 22)
        Me.ButtonItemDelete.TabIndex = 770
        Me.ButtonItemDelete.Text = "&Delete"
        Me.ButtonItemDelete.UseVisualStyleBackColor = False
        '
        'ButtonShowInvoice
        '
        Me.ButtonShowInvoice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShowInvoice.Location = New System.Drawing.Point(1011, 490)
        Me.ButtonShowInvoice.Name = "ButtonShowInvoice"
        Me.ButtonShowInvoice.Size = New System.Drawing.Size(81, 31)
        Me.ButtonShowInvoice.TabIndex = 771
        Me.ButtonShowInvoice.Text = "&Show Invoice"
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceNumber, Me.InvoiceDate, Me.dgvInvoiceType, Me.dgvInvoiceForCustomer, Me.dgvCustomerName, Me.EntryBy})
        Me.DataGridView3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView3.Location = New System.Drawing.Point(761, 243)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Size = New System.Drawing.Size(332, 241)
        Me.DataGridView3.TabIndex = 772
        '
        'ButtonCreateInvoice
        '
        Me.ButtonCreateInvoice.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCreateInvoice.Location = New System.Drawing.Point(576, 490)
        Me.ButtonCreateInvoice.Name = "ButtonCreateInvoice"
        Me.ButtonCreateInvoice.Size = New System.Drawing.Size(83, 31)
        Me.ButtonCreateInvoice.TabIndex = 773
        Me.ButtonCreateInvoice.Text = "&Create invoice"
        '
        'ButtonCreateInvoiceAll
        '
        Me.ButtonCreateInvoiceAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCreateInvoiceAll.Location = New System.Drawing.Point(478, 490)
        Me.ButtonCreateInvoiceAll.Name = "ButtonCreateInvoiceAll"
        Me.ButtonCreateInvoiceAll.Size = New System.Drawing.Size(98, 31)
        Me.ButtonCreateInvoiceAll.TabIndex = 774
        Me.ButtonCreateInvoiceAll.Text = "&Create invoice All"
        '
        'CheckBoxSendMail
        '
        Me.CheckBoxSendMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxSendMail.AutoSize = True
        Me.CheckBoxSendMail.Checked = True
        Me.CheckBoxSendMail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxSendMail.Location = New System.Drawing.Point(402, 497)
        Me.CheckBoxSendMail.Name = "CheckBoxSendMail"
        Me.CheckBoxSendMail.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxSendMail.TabIndex = 775
        Me.CheckBoxSendMail.Text = "Send Mail"
        Me.CheckBoxSendMail.UseVisualStyleBackColor = True
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateFrom.Location = New System.Drawing.Point(758, 218)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(40, 17)
        Me.LabelDateFrom.TabIndex = 776
        Me.LabelDateFrom.Text = "From"
        '
        'DTPFrom
        '
        Me.DTPFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(801, 216)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(78, 20)
        Me.DTPFrom.TabIndex = 777
        '
        'LabelDateTo
        '
        Me.LabelDateTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateTo.Location = New System.Drawing.Point(884, 218)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(25, 17)
        Me.LabelDateTo.TabIndex = 778
        Me.LabelDateTo.Text = "To"
        '
        'DTPTo
        '
        Me.DTPTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(913, 216)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(78, 20)
        Me.DTPTo.TabIndex = 779
        '
        'ButtonShow
        '
        Me.ButtonShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonShow.Location = New System.Drawing.Point(997, 215)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(67, 23)
        Me.ButtonShow.TabIndex = 780
        Me.ButtonShow.Text = "Show"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(147, 497)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(90, 17)
        Me.Label23.TabIndex = 781
        Me.Label23.Text = "Invoice Date:"
        '
        'DateTimePickerInvoiceDate
        '
        Me.DateTimePickerInvoiceDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerInvoiceDate.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePickerInvoiceDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerInvoiceDate.Location = New System.Drawing.Point(241, 495)
        Me.DateTimePickerInvoiceDate.Name = "DateTimePickerInvoiceDate"
        Me.DateTimePickerInvoiceDate.Size = New System.Drawing.Size(81, 20)
        Me.DateTimePickerInvoiceDate.TabIndex = 782
        '
        'DateTimePickerInvoiceTime
        '
        Me.DateTimePickerInvoiceTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerInvoiceTime.CustomFormat = "hh:mm tt"
        Me.DateTimePickerInvoiceTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePickerInvoiceTime.Location = New System.Drawing.Point(325, 495)
        Me.DateTimePickerInvoiceTime.Name = "DateTimePickerInvoiceTime"
        Me.DateTimePickerInvoiceTime.ShowUpDown = True
        Me.DateTimePickerInvoiceTime.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePickerInvoiceTime.TabIndex = 783
        '
        'ButtonSendMail
        '
        Me.ButtonSendMail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSendMail.Location = New System.Drawing.Point(763, 490)
        Me.ButtonSendMail.Name = "ButtonSendMail"
        Me.ButtonSendMail.Size = New System.Drawing.Size(75, 31)
        Me.ButtonSendMail.TabIndex = 784
        Me.ButtonSendMail.Text = "Send Mail"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(74, 310)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(23, 13)
        Me.Label24.TabIndex = 785
        Me.Label24.Text = "Qty"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(166, 310)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 13)
        Me.Label25.TabIndex = 786
        Me.Label25.Text = "Unit"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(253, 310)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 13)
        Me.Label26.TabIndex = 787
        Me.Label26.Text = "Unit Price"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(400, 286)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 13)
        Me.Label27.TabIndex = 788
        Me.Label27.Text = "Details"
        '
        'TextBoxInvoiceItemDetails
        '
        Me.TextBoxInvoiceItemDetails.Location = New System.Drawing.Point(441, 282)
        Me.TextBoxInvoiceItemDetails.Multiline = True
        Me.TextBoxInvoiceItemDetails.Name = "TextBoxInvoiceItemDetails"
        Me.TextBoxInvoiceItemDetails.Size = New System.Drawing.Size(238, 43)
        Me.TextBoxInvoiceItemDetails.TabIndex = 789
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(74, 286)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 13)
        Me.Label28.TabIndex = 790
        Me.Label28.Text = "Name"
        '
        'TextBoxInvoiceNo
        '
        Me.TextBoxInvoiceNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceNo.Location = New System.Drawing.Point(867, 495)
        Me.TextBoxInvoiceNo.Name = "TextBoxInvoiceNo"
        Me.TextBoxInvoiceNo.Size = New System.Drawing.Size(141, 20)
        Me.TextBoxInvoiceNo.TabIndex = 791
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(841, 499)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 13)
        Me.Label29.TabIndex = 792
        Me.Label29.Text = "Inv:"
        '
        'ButtonMonthTagSubject
        '
        Me.ButtonMonthTagSubject.Location = New System.Drawing.Point(680, 167)
        Me.ButtonMonthTagSubject.Name = "ButtonMonthTagSubject"
        Me.ButtonMonthTagSubject.Size = New System.Drawing.Size(70, 23)
        Me.ButtonMonthTagSubject.TabIndex = 793
        Me.ButtonMonthTagSubject.Text = "Month Tag"
        '
        'ButtonMonthTagHeader
        '
        Me.ButtonMonthTagHeader.Location = New System.Drawing.Point(680, 31)
        Me.ButtonMonthTagHeader.Name = "ButtonMonthTagHeader"
        Me.ButtonMonthTagHeader.Size = New System.Drawing.Size(70, 23)
        Me.ButtonMonthTagHeader.TabIndex = 794
        Me.ButtonMonthTagHeader.Text = "Month Tag"
        '
        'ButtonMonthTagBody
        '
        Me.ButtonMonthTagBody.Location = New System.Drawing.Point(682, 280)
        Me.ButtonMonthTagBody.Name = "ButtonMonthTagBody"
        Me.ButtonMonthTagBody.Size = New System.Drawing.Size(70, 23)
        Me.ButtonMonthTagBody.TabIndex = 795
        Me.ButtonMonthTagBody.Text = "Month Tag"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Customer"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Invoice Type"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Email"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 300
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "No"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 40
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Unit"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Unit Price"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Total Price"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 90
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Invoice No"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 90
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Invoice Type"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Customer"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 200
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 200
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 200
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 150
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Entry By"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'InvoiceNumber
        '
        Me.InvoiceNumber.HeaderText = "Invoice No"
        Me.InvoiceNumber.Name = "InvoiceNumber"
        Me.InvoiceNumber.ReadOnly = True
        Me.InvoiceNumber.Width = 120
        '
        'InvoiceDate
        '
        Me.InvoiceDate.HeaderText = "Date"
        Me.InvoiceDate.Name = "InvoiceDate"
        Me.InvoiceDate.ReadOnly = True
        Me.InvoiceDate.Width = 120
        '
        'dgvInvoiceType
        '
        Me.dgvInvoiceType.HeaderText = "Invoice Type"
        Me.dgvInvoiceType.Name = "dgvInvoiceType"
        Me.dgvInvoiceType.ReadOnly = True
        '
        'dgvInvoiceForCustomer
        '
        Me.dgvInvoiceForCustomer.HeaderText = "Customer"
        Me.dgvInvoiceForCustomer.Name = "dgvInvoiceForCustomer"
        Me.dgvInvoiceForCustomer.ReadOnly = True
        '
        'dgvCustomerName
        '
        Me.dgvCustomerName.HeaderText = "Customer Name"
        Me.dgvCustomerName.Name = "dgvCustomerName"
        Me.dgvCustomerName.ReadOnly = True
        Me.dgvCustomerName.Width = 150
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "Entry By"
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'InvoiceItemNo
        '
        Me.InvoiceItemNo.HeaderText = "No"
        Me.InvoiceItemNo.Name = "InvoiceItemNo"
        Me.InvoiceItemNo.Width = 40
        '
        'InvoiceItem
        '
        Me.InvoiceItem.HeaderText = "Item"
        Me.InvoiceItem.Name = "InvoiceItem"
        Me.InvoiceItem.Width = 200
        '
        'InvoiceItemQty
        '
        Me.InvoiceItemQty.HeaderText = "Qty"
        Me.InvoiceItemQty.Name = "InvoiceItemQty"
        Me.InvoiceItemQty.Width = 50
        '
        'InvoiceItemQtyUnit
        '
        Me.InvoiceItemQtyUnit.HeaderText = "Unit"
        Me.InvoiceItemQtyUnit.Name = "InvoiceItemQtyUnit"
        Me.InvoiceItemQtyUnit.Width = 60
        '
        'InvoiceItemUnitPrice
        '
        Me.InvoiceItemUnitPrice.HeaderText = "Unit Price"
        Me.InvoiceItemUnitPrice.Name = "InvoiceItemUnitPrice"
        Me.InvoiceItemUnitPrice.Width = 90
        '
        'InvoiceItemTotalPrice
        '
        Me.InvoiceItemTotalPrice.HeaderText = "Total Price"
        Me.InvoiceItemTotalPrice.Name = "InvoiceItemTotalPrice"
        Me.InvoiceItemTotalPrice.Width = 90
        '
        'InvoiceItemDetails
        '
        Me.InvoiceItemDetails.HeaderText = "Details"
        Me.InvoiceItemDetails.Name = "InvoiceItemDetails"
        '
        'InvoiceForCustomer
        '
        Me.InvoiceForCustomer.HeaderText = "ID"
        Me.InvoiceForCustomer.Name = "InvoiceForCustomer"
        Me.InvoiceForCustomer.ReadOnly = True
        Me.InvoiceForCustomer.Width = 80
        '
        'CustomerName
        '
        Me.CustomerName.HeaderText = "Name"
        Me.CustomerName.Name = "CustomerName"
        Me.CustomerName.ReadOnly = True
        Me.CustomerName.Width = 200
        '
        'InvoiceType
        '
        Me.InvoiceType.HeaderText = "Invoice Type"
        Me.InvoiceType.Name = "InvoiceType"
        Me.InvoiceType.ReadOnly = True
        '
        'InvoiceSubject
        '
        Me.InvoiceSubject.HeaderText = "Subject"
        Me.InvoiceSubject.Name = "InvoiceSubject"
        Me.InvoiceSubject.ReadOnly = True
        '
        'InvoiceToEmail
        '
        Me.InvoiceToEmail.HeaderText = "Email"
        Me.InvoiceToEmail.Name = "InvoiceToEmail"
        Me.InvoiceToEmail.ReadOnly = True
        Me.InvoiceToEmail.Width = 300
        '
        'CustomerInvoiceSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1097, 536)
        Me.Controls.Add(Me.ButtonMonthTagBody)
        Me.Controls.Add(Me.ButtonMonthTagHeader)
        Me.Controls.Add(Me.ButtonMonthTagSubject)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TextBoxInvoiceNo)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TextBoxInvoiceItemDetails)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.ButtonSendMail)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.DateTimePickerInvoiceDate)
        Me.Controls.Add(Me.DateTimePickerInvoiceTime)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.CheckBoxSendMail)
        Me.Controls.Add(Me.ButtonCreateInvoiceAll)
        Me.Controls.Add(Me.ButtonCreateInvoice)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.ButtonShowInvoice)
        Me.Controls.Add(Me.ButtonItemDelete)
        Me.Controls.Add(Me.ButtonItemAdd)
        Me.Controls.Add(Me.TextBoxInvoiceItemUnitPrice)
        Me.Controls.Add(Me.TextBoxInvoiceItemQtyUnit)
        Me.Controls.Add(Me.TextBoxInvoiceItemQty)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBoxInvoiceItem)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBoxItemBill)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBoxInvoiceRemarks)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBoxInvoiceVatP)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextBoxInvoiceNetBill)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBoxInvoiceVat)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBoxInvoiceTotalBill)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBoxInvoiceCharges)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBoxInvoiceDiscount)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxInvoiceFooter)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBoxInvoiceHeader)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxInvoiceBody)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxInvoiceReference)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxInvoiceSubject)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxInvoiceToEmail)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxInvoiceTo)
        Me.Controls.Add(Me.ComboBoxInvoiceType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.TextBoxInvoiceForCustomer)
        Me.Controls.Add(Me.ComboBoxInvoiceForCustomer)
        Me.Controls.Add(Me.CheckBoxInvoiceActive)
        Me.Controls.Add(Me.LabelList)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnSave)
        Me.Name = "CustomerInvoiceSetting"
        Me.Text = "Customer Invoice Setting"
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
