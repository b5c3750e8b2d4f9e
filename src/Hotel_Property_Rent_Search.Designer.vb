<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hotel_Property_Rent_Search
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
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonShow = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.PropertyCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PropertyDisplayName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RentFrom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RentTo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerList = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerNameList = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RentDuration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RentDurationUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitCharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalRent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SecurityDeposit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Extra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExtraPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VatAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Charges = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChargesAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalBill = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalDue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RentStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EntryBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonDelete = New System.Windows.Forms.Button()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxDeleteFor = New System.Windows.Forms.TextBox()
        Me.LabelRentFrom = New System.Windows.Forms.Label()
        Me.TextBoxRentFrom = New System.Windows.Forms.TextBox()
        Me.LabelRoomCode = New System.Windows.Forms.Label()
        Me.TextBoxPropertyCode = New System.Windows.Forms.TextBox()
        Me.ComboBoxProperty = New System.Windows.Forms.ComboBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Doctor Status"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 250
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total Charge"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Patient Phone 2"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Patient Phone 1"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "PatientName"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Patient ID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Track Number"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'ButtonShow
        '
        Me.ButtonShow.Location = New System.Drawing.Point(451, 23)
        Me.ButtonShow.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(93, 28)
        Me.ButtonShow.TabIndex = 261
        Me.ButtonShow.Text = "&Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PropertyCode, Me.PropertyDisplayName, Me.RentFrom, Me.RentTo, Me.CustomerList, Me.CustomerNameList, Me.Comments, Me.RentDuration, Me.RentDurationUnit, Me.UnitCharge, Me.TotalRent, Me.SecurityDeposit, Me.Extra, Me.ExtraPrice, Me.VatAmount, Me.Charges, Me.ChargesAmount, Me.Discount, Me.DiscountAmount, Me.TotalBill, Me.PaymentAmount, Me.TotalDue, Me.RentStatus, Me.EntryOn, Me.EntryBy})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(20, 76)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(1131, 460)
        Me.DataGridView1.TabIndex = 259
        '
        'PropertyCode
        '
        Me.PropertyCode.HeaderText = "PropertyCode"
        Me.PropertyCode.Name = "PropertyCode"
        Me.PropertyCode.ReadOnly = True
        '
        'PropertyDisplayName
        '
        Me.PropertyDisplayName.HeaderText = "Property Display Name "
        Me.PropertyDisplayName.Name = "PropertyDisplayName"
        Me.PropertyDisplayName.ReadOnly = True
        Me.PropertyDisplayName.Width = 200
        '
        'RentFrom
        '
        Me.RentFrom.HeaderText = "RentFrom"
        Me.RentFrom.Name = "RentFrom"
        Me.RentFrom.ReadOnly = True
        '
        'RentTo
        '
        Me.RentTo.HeaderText = "RentTo"
        Me.RentTo.Name = "RentTo"
        Me.RentTo.ReadOnly = True
        '
        'CustomerList
        '
        Me.CustomerList.HeaderText = "Customer"
        Me.CustomerList.Name = "CustomerList"
        Me.CustomerList.ReadOnly = True
        '
        'CustomerNameList
        '
        Me.CustomerNameList.HeaderText = "CustomerNameList"
        Me.CustomerNameList.Name = "CustomerNameList"
        Me.CustomerNameList.ReadOnly = True
        Me.CustomerNameList.Width = 150
        '
        'Comments
        '
        Me.Comments.HeaderText = "Comments"
        Me.Comments.Name = "Comments"
        Me.Comments.ReadOnly = True
        '
        'RentDuration
        '
        Me.RentDuration.HeaderText = "Rent Duration"
        Me.RentDuration.Name = "RentDuration"
        Me.RentDuration.ReadOnly = True
        '
        'RentDurationUnit
        '
        Me.RentDurationUnit.HeaderText = "Duration Unit"
        Me.RentDurationUnit.Name = "RentDurationUnit"
        Me.RentDurationUnit.ReadOnly = True
        '
        'UnitCharge
        '
        Me.UnitCharge.HeaderText = "Unit Charge"
        Me.UnitCharge.Name = "UnitCharge"
        Me.UnitCharge.ReadOnly = True
        '
        'TotalRent
        '
        Me.TotalRent.HeaderText = "TotalRent"
        Me.TotalRent.Name = "TotalRent"
        Me.TotalRent.ReadOnly = True
        '
        'SecurityDeposit
        '
        Me.SecurityDeposit.HeaderText = "Security Deposit"
        Me.SecurityDeposit.Name = "SecurityDeposit"
        Me.SecurityDeposit.ReadOnly = True
        '
        'Extra
        '
        Me.Extra.HeaderText = "Extra"
        Me.Extra.Name = "Extra"
        Me.Extra.ReadOnly = True
        '
        'ExtraPrice
        '
        Me.ExtraPrice.HeaderText = "ExtraPrice"
        Me.ExtraPrice.Name = "ExtraPrice"
        Me.ExtraPrice.ReadOnly = True
        '
        'VatAmount
        '
        Me.VatAmount.HeaderText = "VAT"
        Me.VatAmount.Name = "VatAmount"
        Me.VatAmount.ReadOnly = True
        '
        'Charges
        '
        Me.Charges.HeaderText = "Charges"
        Me.Charges.Name = "Charges"
        Me.Charges.ReadOnly = True
        '
        'ChargesAmount
        '
        Me.ChargesAmount.HeaderText = "Charges Amount"
        Me.ChargesAmount.Name = "ChargesAmount"
        Me.ChargesAmount.ReadOnly = True
        '
        'Discount
        '
        Me.Discount.HeaderText = "Discount"
        Me.Discount.Name = "Discount"
        Me.Discount.ReadOnly = True
        '
        'DiscountAmount
        '
        Me.DiscountAmount.HeaderText = "DiscountAmount"
        Me.DiscountAmount.Name = "DiscountAmount"
        Me.DiscountAmount.ReadOnly = True
        '
        'TotalBill
        '
        Me.TotalBill.HeaderText = "TotalBill"
        Me.TotalBill.Name = "TotalBill"
        Me.TotalBill.ReadOnly = True
        '
        'PaymentAmount
        '
        Me.PaymentAmount.HeaderText = "PaymentAmount"
        Me.PaymentAmount.Name = "PaymentAmount"
        Me.PaymentAmount.ReadOnly = True
        '
        'TotalDue
        '
        Me.TotalDue.HeaderText = "TotalDue"
        Me.TotalDue.Name = "TotalDue"
        Me.TotalDue.ReadOnly = True
        '
        'RentStatus
        '
        Me.RentStatus.HeaderText = "Status"
        Me.RentStatus.Name = "RentStatus"
        Me.RentStatus.ReadOnly = True
        '
        'EntryOn
        '
        Me.EntryOn.HeaderText = "EntryOn"
        Me.EntryOn.Name = "EntryOn"
        Me.EntryOn.ReadOnly = True
        '
        'EntryBy
        '
        Me.EntryBy.HeaderText = "EntryBy"
        Me.EntryBy.Name = "EntryBy"
        Me.EntryBy.ReadOnly = True
        '
        'TextBoxSearchValue
        '
        Me.TextBoxSearchValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSearchValue.BackColor = System.Drawing.Color.AliceBlue
        Me.TextBoxSearchValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSearchValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TextBoxSearchValue.ForeColor = System.Drawing.Color.Black
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(13, 17)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(169, 28)
        Me.TextBoxSearchValue.TabIndex = 15
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(963, 5)
        Me.GroupBoxSearch.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBoxSearch.Size = New System.Drawing.Size(191, 53)
        Me.GroupBoxSearch.TabIndex = 258
        Me.GroupBoxSearch.TabStop = False
        Me.GroupBoxSearch.Text = "Search"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(242, 27)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 20)
        Me.Label2.TabIndex = 256
        Me.Label2.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(112, 24)
        Me.DTPFrom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(126, 26)
        Me.DTPFrom.TabIndex = 255
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 20)
        Me.Label1.TabIndex = 254
        Me.Label1.Text = "Date From"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Doctor Name"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(317, 24)
        Me.DTPTo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(126, 26)
        Me.DTPTo.TabIndex = 257
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(855, 23)
        Me.ButtonClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(100, 28)
        Me.ButtonClose.TabIndex = 260
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        Me.ButtonClose.Visible = False
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDelete.Location = New System.Drawing.Point(1019, 548)
        Me.ButtonDelete.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(136, 52)
        Me.ButtonDelete.TabIndex = 268
        Me.ButtonDelete.Text = "&Delete"
        Me.ButtonDelete.UseVisualStyleBackColor = True
        Me.ButtonDelete.Visible = False
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemarks.Location = New System.Drawing.Point(352, 578)
        Me.LabelRemarks.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(88, 20)
        Me.LabelRemarks.TabIndex = 267
        Me.LabelRemarks.Text = "Delete For"
        '
        'TextBoxDeleteFor
        '
        Me.TextBoxDeleteFor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDeleteFor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxDeleteFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDeleteFor.Location = New System.Drawing.Point(496, 575)
        Me.TextBoxDeleteFor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxDeleteFor.MaxLength = 100
        Me.TextBoxDeleteFor.Name = "TextBoxDeleteFor"
        Me.TextBoxDeleteFor.Size = New System.Drawing.Size(513, 26)
        Me.TextBoxDeleteFor.TabIndex = 264
        '
        'LabelRentFrom
        '
        Me.LabelRentFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRentFrom.AutoSize = True
        Me.LabelRentFrom.BackColor = System.Drawing.Color.Transparent
        Me.LabelRentFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRentFrom.Location = New System.Drawing.Point(668, 546)
        Me.LabelRentFrom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRentFrom.Name = "LabelRentFrom"
        Me.LabelRentFrom.Size = New System.Drawing.Size(88, 20)
        Me.LabelRentFrom.TabIndex = 266
        Me.LabelRentFrom.Text = "Rent From"
        '
        'TextBoxRentFrom
        '
        Me.TextBoxRentFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRentFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRentFrom.Enabled = False
        Me.TextBoxRentFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRentFrom.Location = New System.Drawing.Point(799, 543)
        Me.TextBoxRentFrom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxRentFrom.MaxLength = 100
        Me.TextBoxRentFrom.Name = "TextBoxRentFrom"
        Me.TextBoxRentFrom.Size = New System.Drawing.Size(210, 26)
        Me.TextBoxRentFrom.TabIndex = 263
        '
        'LabelRoomCode
        '
        Me.LabelRoomCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelRoomCode.AutoSize = True
        Me.LabelRoomCode.BackColor = System.Drawing.Color.Transparent
        Me.LabelRoomCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRoomCode.Location = New System.Drawing.Point(352, 546)
        Me.LabelRoomCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelRoomCode.Name = "LabelRoomCode"
        Me.LabelRoomCode.Size = New System.Drawing.Size(116, 20)
        Me.LabelRoomCode.TabIndex = 265
        Me.LabelRoomCode.Text = "Property Code"
        '
        'TextBoxPropertyCode
        '
        Me.TextBoxPropertyCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPropertyCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxPropertyCode.Enabled = False
        Me.TextBoxPropertyCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPropertyCode.Location = New System.Drawing.Point(496, 543)
        Me.TextBoxPropertyCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBoxPropertyCode.MaxLength = 100
        Me.TextBoxPropertyCode.Name = "TextBoxPropertyCode"
        Me.TextBoxPropertyCode.Size = New System.Drawing.Size(166, 26)
        Me.TextBoxPropertyCode.TabIndex = 262
        '
        'ComboBoxProperty
        '
        Me.ComboBoxProperty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxProperty.FormattingEnabled = True
        Me.ComboBoxProperty.Location = New System.Drawing.Point(550, 23)
        Me.ComboBoxProperty.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBoxProperty.Name = "ComboBoxProperty"
        Me.ComboBoxProperty.Size = New System.Drawing.Size(299, 28)
        Me.ComboBoxProperty.TabIndex = 269
        '
        'Hotel_Property_Rent_Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1167, 607)
        Me.Controls.Add(Me.ComboBoxProperty)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.TextBoxDeleteFor)
        Me.Controls.Add(Me.LabelRentFrom)
        Me.Controls.Add(Me.TextBoxRentFrom)
        Me.Controls.Add(Me.LabelRoomCode)
        Me.Controls.Add(Me.TextBoxPropertyCode)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTPTo)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Hotel_Property_Rent_Search"
        Me.Text = "Hotel_Property_Rent_Search"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents ButtonShow As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents GroupBoxSearch As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents ButtonClose As Button
    Friend WithEvents PropertyCode As DataGridViewTextBoxColumn
    Friend WithEvents PropertyDisplayName As DataGridViewTextBoxColumn
    Friend WithEvents RentFrom As DataGridViewTextBoxColumn
    Friend WithEvents RentTo As DataGridViewTextBoxColumn
    Friend WithEvents CustomerList As DataGridViewTextBoxColumn
    Friend WithEvents CustomerNameList As DataGridViewTextBoxColumn
    Friend WithEvents Comments As DataGridViewTextBoxColumn
    Friend WithEvents RentDuration As DataGridViewTextBoxColumn
    Friend WithEvents RentDurationUnit As DataGridViewTextBoxColumn
    Friend WithEvents UnitCharge As DataGridViewTextBoxColumn
    Friend WithEvents TotalRent As DataGridViewTextBoxColumn
    Friend WithEvents SecurityDeposit As DataGridViewTextBoxColumn
    Friend WithEvents Extra As DataGridViewTextBoxColumn
    Friend WithEvents ExtraPrice As DataGridViewTextBoxColumn
    Friend WithEvents VatAmount As DataGridViewTextBoxColumn
    Friend WithEvents Charges As DataGridViewTextBoxColumn
    Friend WithEvents ChargesAmount As DataGridViewTextBoxColumn
    Friend WithEvents Discount As DataGridViewTextBoxColumn
    Friend WithEvents DiscountAmount As DataGridViewTextBoxColumn
    Friend WithEvents TotalBill As DataGridViewTextBoxColumn
    Friend WithEvents PaymentAmount As DataGridViewTextBoxColumn
    Friend WithEvents TotalDue As DataGridViewTextBoxColumn
    Friend WithEvents RentStatus As DataGridViewTextBoxColumn
    Friend WithEvents EntryOn As DataGridViewTextBoxColumn
    Friend WithEvents EntryBy As DataGridViewTextBoxColumn
    Friend WithEvents ButtonDelete As Button
    Friend WithEvents LabelRemarks As Label
    Friend WithEvents TextBoxDeleteFor As TextBox
    Friend WithEvents LabelRentFrom As Label
    Friend WithEvents TextBoxRentFrom As TextBox
    Friend WithEvents LabelRoomCode As Label
    Friend WithEvents TextBoxPropertyCode As TextBox
    Friend WithEvents ComboBoxProperty As ComboBox
End Class
