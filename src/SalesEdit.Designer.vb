<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesEdit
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.INVOICE_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_STATUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_PERSON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SERVICE_CHARGE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNT_AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustomerDiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TOTAL_AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AMOUNT_GIVEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MEAL_SAVED = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateTo = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.LabelDateFrom = New System.Windows.Forms.Label()
        Me.LabelInvoiceNumber = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.LabelSalesDate = New System.Windows.Forms.Label()
        Me.TextBoxSalesDate = New System.Windows.Forms.TextBox()
        Me.LabelRemarks = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.ButtonEditSale = New System.Windows.Forms.Button()
        Me.ButtonVoid = New System.Windows.Forms.Button()
        Me.ButtonShow = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.INVOICE_NUMBER, Me.SALES_DATE, Me.SALES_STATUS, Me.SALES_PERSON, Me.VAT, Me.SERVICE_CHARGE, Me.DISCOUNT_AMOUNT, Me.CustomerDiscountAmount, Me.TOTAL_AMOUNT, Me.AMOUNT_GIVEN, Me.MEAL_SAVED, Me.ENTRY_ON, Me.ENTRY_BY, Me.REMARKS})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 48)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(861, 351)
        Me.DataGridView1.TabIndex = 121
        '
        'INVOICE_NUMBER
        '
        Me.INVOICE_NUMBER.HeaderText = "INVOICE NUMBER"
        Me.INVOICE_NUMBER.Name = "INVOICE_NUMBER"
        '
        'SALES_DATE
        '
        DataGridViewCellStyle2.Format = "yyyy-MM-dd HH:mm:ss.fff"
        Me.SALES_DATE.DefaultCellStyle = DataGridViewCellStyle2
        Me.SALES_DATE.HeaderText = "SALES DATE"
        Me.SALES_DATE.Name = "SALES_DATE"
        '
        'SALES_STATUS
        '
        Me.SALES_STATUS.HeaderText = "SALES STATUS"
        Me.SALES_STATUS.Name = "SALES_STATUS"
        '
        'SALES_PERSON
        '
        Me.SALES_PERSON.HeaderText = "SALES PERSON"
        Me.SALES_PERSON.Name = "SALES_PERSON"
        '
        'VAT
        '
        Me.VAT.HeaderText = "VAT"
        Me.VAT.Name = "VAT"
        '
        'SERVICE_CHARGE
        '
        Me.SERVICE_CHARGE.HeaderText = "SERVICE CHARGE"
        Me.SERVICE_CHARGE.Name = "SERVICE_CHARGE"
        '
        'DISCOUNT_AMOUNT
        '
        Me.DISCOUNT_AMOUNT.HeaderText = "DISCOUNT"
        Me.DISCOUNT_AMOUNT.Name = "DISCOUNT_AMOUNT"
        '
        'CustomerDiscountAmount
        '
        Me.CustomerDiscountAmount.HeaderText = "SPECIAL DISCOUNT"
        Me.CustomerDiscountAmount.Name = "CustomerDiscountAmount"
        '
        'TOTAL_AMOUNT
        '
        Me.TOTAL_AMOUNT.HeaderText = "TOTAL AMOUNT"
        Me.TOTAL_AMOUNT.Name = "TOTAL_AMOUNT"
        '
        'AMOUNT_GIVEN
        '
        Me.AMOUNT_GIVEN.HeaderText = "AMOUNT GIVEN"
        Me.AMOUNT_GIVEN.Name = "AMOUNT_GIVEN"
        '
        'MEAL_SAVED
        '
        Me.MEAL_SAVED.HeaderText = "AMOUNT RETURN"
        Me.MEAL_SAVED.Name = "MEAL_SAVED"
        Me.MEAL_SAVED.Visible = False
        '
        'ENTRY_ON
        '
        Me.ENTRY_ON.HeaderText = "ENTRY ON"
        Me.ENTRY_ON.Name = "ENTRY_ON"
        '
        'ENTRY_BY
        '
        Me.ENTRY_BY.HeaderText = "ENTRY BY"
        Me.ENTRY_BY.Name = "ENTRY_BY"
        '
        'REMARKS
        '
        Me.REMARKS.HeaderText = "REMARKS"
        Me.REMARKS.Name = "REMARKS"
        '
        'DTPTo
        '
        Me.DTPTo.CustomFormat = "dd/MM/yyyy"
        Me.DTPTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPTo.Location = New System.Drawing.Point(349, 15)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(122, 23)
        Me.DTPTo.TabIndex = 1
        '
        'LabelDateTo
        '
        Me.LabelDateTo.AutoSize = True
        Me.LabelDateTo.BackColor = System.Drawing.Color.Transparent
        Me.LabelDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateTo.Location = New System.Drawing.Point(255, 18)
        Me.LabelDateTo.Name = "LabelDateTo"
        Me.LabelDateTo.Size = New System.Drawing.Size(59, 17)
        Me.LabelDateTo.TabIndex = 124
        Me.LabelDateTo.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.CustomFormat = "dd/MM/yyyy"
        Me.DTPFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPFrom.Location = New System.Drawing.Point(109, 15)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(110, 23)
        Me.DTPFrom.TabIndex = 0
        '
        'LabelDateFrom
        '
        Me.LabelDateFrom.AutoSize = True
        Me.LabelDateFrom.BackColor = System.Drawing.Color.Transparent
        Me.LabelDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateFrom.Location = New System.Drawing.Point(10, 18)
        Me.LabelDateFrom.Name = "LabelDateFrom"
        Me.LabelDateFrom.Size = New System.Drawing.Size(74, 17)
        Me.LabelDateFrom.TabIndex = 122
        Me.LabelDateFrom.Text = "Date From"
        '
        'LabelInvoiceNumber
        '
        Me.LabelInvoiceNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelInvoiceNumber.AutoSize = True
        Me.LabelInvoiceNumber.BackColor = System.Drawing.Color.Transparent
        Me.LabelInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInvoiceNumber.Location = New System.Drawing.Point(102, 405)
        Me.LabelInvoiceNumber.Name = "LabelInvoiceNumber"
        Me.LabelInvoiceNumber.Size = New System.Drawing.Size(64, 17)
        Me.LabelInvoiceNumber.TabIndex = 128
        Me.LabelInvoiceNumber.Text = "Invoice #"
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvoiceNumber.Enabled = False
        Me.TextBoxInvoiceNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(213, 402)
        Me.TextBoxInvoiceNumber.MaxLength = 100
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(125, 23)
        Me.TextBoxInvoiceNumber.TabIndex = 2
        '
        'LabelSalesDate
        '
        Me.LabelSalesDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelSalesDate.AutoSize = True
        Me.LabelSalesDate.BackColor = System.Drawing.Color.Transparent
        Me.LabelSalesDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSalesDate.Location = New System.Drawing.Point(342, 405)
        Me.LabelSalesDate.Name = "LabelSalesDate"
        Me.LabelSalesDate.Size = New System.Drawing.Size(77, 17)
        Me.LabelSalesDate.TabIndex = 130
        Me.LabelSalesDate.Text = "Sales Date"
        '
        'TextBoxSalesDate
        '
        Me.TextBoxSalesDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSalesDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSalesDate.Enabled = False
        Me.TextBoxSalesDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSalesDate.Location = New System.Drawing.Point(441, 402)
        Me.TextBoxSalesDate.MaxLength = 100
        Me.TextBoxSalesDate.Name = "TextBoxSalesDate"
        Me.TextBoxSalesDate.Size = New System.Drawing.Size(158, 23)
        Me.TextBoxSalesDate.TabIndex = 3
        '
        'LabelRemarks
        '
        Me.LabelRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemarks.AutoSize = True
        Me.LabelRemarks.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemarks.Location = New System.Drawing.Point(102, 429)
        Me.LabelRemarks.Name = "LabelRemarks"
        Me.LabelRemarks.Size = New System.Drawing.Size(64, 17)
        Me.LabelRemarks.TabIndex = 132
        Me.LabelRemarks.Text = "Remarks"
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRemarks.Location = New System.Drawing.Point(213, 426)
        Me.TextBoxRemarks.MaxLength = 100
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(386, 23)
        Me.TextBoxRemarks.TabIndex = 4
        '
        'GroupBoxSearch
        '
        Me.GroupBoxSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxSearch.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSearch.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSearch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxSearch.Location = New System.Drawing.Point(606, -1)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Size = New System.Drawing.Size(267, 43)
        Me.GroupBoxSearch.TabIndex = 245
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
        Me.TextBoxSearchValue.Location = New System.Drawing.Point(6, 14)
        Me.TextBoxSearchValue.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.TextBoxSearchValue.Size = New System.Drawing.Size(255, 24)
        Me.TextBoxSearchValue.TabIndex = 242
        '
        'ButtonEditSale
        '
        Me.ButtonEditSale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonEditSale.Location = New System.Drawing.Point(663, 428)
        Me.ButtonEditSale.Name = "ButtonEditSale"
        Me.ButtonEditSale.Size = New System.Drawing.Size(102, 42)
        Me.ButtonEditSale.TabIndex = 246
        Me.ButtonEditSale.Text = "&Edit Sale"
        Me.ButtonEditSale.UseVisualStyleBackColor = True
        '
        'ButtonVoid
        '
        Me.ButtonVoid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVoid.Location = New System.Drawing.Point(771, 428)
        Me.ButtonVoid.Name = "ButtonVoid"
        Me.ButtonVoid.Size = New System.Drawing.Size(102, 42)
        Me.ButtonVoid.TabIndex = 247
        Me.ButtonVoid.Text = "&Void"
        Me.ButtonVoid.UseVisualStyleBackColor = True
        '
        'ButtonShow
        '
        Me.ButtonShow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonShow.Location = New System.Drawing.Point(489, 11)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(104, 29)
        Me.ButtonShow.TabIndex = 279
        Me.ButtonShow.Text = "Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'SalesEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 492)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.ButtonVoid)
        Me.Controls.Add(Me.ButtonEditSale)
        Me.Controls.Add(Me.GroupBoxSearch)
        Me.Controls.Add(Me.LabelRemarks)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.LabelSalesDate)
        Me.Controls.Add(Me.TextBoxSalesDate)
        Me.Controls.Add(Me.LabelInvoiceNumber)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.LabelDateTo)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.LabelDateFrom)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "SalesEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Sales"
        Me.TransparencyKey = System.Drawing.SystemColors.Control
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSearch.ResumeLayout(False)
        Me.GroupBoxSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DTPTo As DateTimePicker
    Friend WithEvents LabelDateTo As Label
    Friend WithEvents DTPFrom As DateTimePicker
    Friend WithEvents LabelDateFrom As Label
    Friend WithEvents LabelInvoiceNumber As Label
    Friend WithEvents TextBoxInvoiceNumber As TextBox
    Friend WithEvents LabelSalesDate As Label
    Friend WithEvents TextBoxSalesDate As TextBox
    Friend WithEvents LabelRemarks As Label
    Friend WithEvents TextBoxRemarks As TextBox
    Friend WithEvents GroupBoxSearch As GroupBox
    Friend WithEvents TextBoxSearchValue As TextBox
    Friend WithEvents ButtonEditSale As Button
    Friend WithEvents ButtonVoid As Button
    Friend WithEvents INVOICE_NUMBER As DataGridViewTextBoxColumn
    Friend WithEvents SALES_DATE As DataGridViewTextBoxColumn
    Friend WithEvents SALES_STATUS As DataGridViewTextBoxColumn
    Friend WithEvents SALES_PERSON As DataGridViewTextBoxColumn
    Friend WithEvents VAT As DataGridViewTextBoxColumn
    Friend WithEvents SERVICE_CHARGE As DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNT_AMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents CustomerDiscountAmount As DataGridViewTextBoxColumn
    Friend WithEvents TOTAL_AMOUNT As DataGridViewTextBoxColumn
    Friend WithEvents AMOUNT_GIVEN As DataGridViewTextBoxColumn
    Friend WithEvents MEAL_SAVED As DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_ON As DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_BY As DataGridViewTextBoxColumn
    Friend WithEvents REMARKS As DataGridViewTextBoxColumn
    Friend WithEvents ButtonShow As Button
End Class
