<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hotel_Food_Sale_Edit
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxSalesDate = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.ButtonVoid = New System.Windows.Forms.Button()
        Me.DTPTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_STATUS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MEAL_SAVED = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GUEST_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AMOUNT_GIVEN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TOTAL_AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNT_AMOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DISCOUNT_TYPE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SERVICE_CHARGE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_PERSON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SALES_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INVOICE_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ButtonShow = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxRemarks
        '
        Me.TextBoxRemarks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxRemarks.Location = New System.Drawing.Point(316, 445)
        Me.TextBoxRemarks.MaxLength = 100
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.TextBoxRemarks.Size = New System.Drawing.Size(323, 20)
        Me.TextBoxRemarks.TabIndex = 143
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(455, 423)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 142
        Me.Label3.Text = "Sales Date"
        '
        'TextBoxSalesDate
        '
        Me.TextBoxSalesDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxSalesDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSalesDate.Enabled = False
        Me.TextBoxSalesDate.Location = New System.Drawing.Point(514, 419)
        Me.TextBoxSalesDate.MaxLength = 100
        Me.TextBoxSalesDate.Name = "TextBoxSalesDate"
        Me.TextBoxSalesDate.Size = New System.Drawing.Size(125, 20)
        Me.TextBoxSalesDate.TabIndex = 141
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(257, 423)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 13)
        Me.Label8.TabIndex = 140
        Me.Label8.Text = "Invoice #"
        '
        'TextBoxInvoiceNumber
        '
        Me.TextBoxInvoiceNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxInvoiceNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxInvoiceNumber.Enabled = False
        Me.TextBoxInvoiceNumber.Location = New System.Drawing.Point(316, 419)
        Me.TextBoxInvoiceNumber.MaxLength = 100
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.TextBoxInvoiceNumber.Size = New System.Drawing.Size(125, 20)
        Me.TextBoxInvoiceNumber.TabIndex = 139
        '
        'ButtonVoid
        '
        Me.ButtonVoid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonVoid.Location = New System.Drawing.Point(646, 423)
        Me.ButtonVoid.Name = "ButtonVoid"
        Me.ButtonVoid.Size = New System.Drawing.Size(102, 42)
        Me.ButtonVoid.TabIndex = 138
        Me.ButtonVoid.Text = "&Void"
        Me.ButtonVoid.UseVisualStyleBackColor = True
        '
        'DTPTo
        '
        Me.DTPTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DTPTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPTo.Location = New System.Drawing.Point(496, 19)
        Me.DTPTo.Name = "DTPTo"
        Me.DTPTo.Size = New System.Drawing.Size(140, 20)
        Me.DTPTo.TabIndex = 137
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(444, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "Date To"
        '
        'DTPFrom
        '
        Me.DTPFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DTPFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTPFrom.Location = New System.Drawing.Point(298, 19)
        Me.DTPFrom.Name = "DTPFrom"
        Me.DTPFrom.Size = New System.Drawing.Size(140, 20)
        Me.DTPFrom.TabIndex = 135
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(237, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "Date From"
        '
        'REMARKS
        '
        Me.REMARKS.HeaderText = "REMARKS"
        Me.REMARKS.Name = "REMARKS"
        '
        'SALES_STATUS
        '
        Me.SALES_STATUS.HeaderText = "SALES STATUS"
        Me.SALES_STATUS.Name = "SALES_STATUS"
        '
        'ENTRY_BY
        '
        Me.ENTRY_BY.HeaderText = "ENTRY BY"
        Me.ENTRY_BY.Name = "ENTRY_BY"
        '
        'ENTRY_ON
        '
        Me.ENTRY_ON.HeaderText = "ENTRY ON"
        Me.ENTRY_ON.Name = "ENTRY_ON"
        '
        'MEAL_SAVED
        '
        Me.MEAL_SAVED.HeaderText = "MEAL SAVED"
        Me.MEAL_SAVED.Name = "MEAL_SAVED"
        '
        'GUEST_NUMBER
        '
        Me.GUEST_NUMBER.HeaderText = "GUEST NUMBER"
        Me.GUEST_NUMBER.Name = "GUEST_NUMBER"
        '
        'AMOUNT_GIVEN
        '
        Me.AMOUNT_GIVEN.HeaderText = "AMOUNT GIVEN"
        Me.AMOUNT_GIVEN.Name = "AMOUNT_GIVEN"
        '
        'TOTAL_AMOUNT
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.TOTAL_AMOUNT.DefaultCellStyle = DataGridViewCellStyle4
        Me.TOTAL_AMOUNT.HeaderText = "TOTAL AMOUNT"
        Me.TOTAL_AMOUNT.Name = "TOTAL_AMOUNT"
        '
        'DISCOUNT_AMOUNT
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DISCOUNT_AMOUNT.DefaultCellStyle = DataGridViewCellStyle5
        Me.DISCOUNT_AMOUNT.HeaderText = "DISCOUNT AMOUNT"
        Me.DISCOUNT_AMOUNT.Name = "DISCOUNT_AMOUNT"
        '
        'DISCOUNT
        '
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DISCOUNT.DefaultCellStyle = DataGridViewCellStyle6
        Me.DISCOUNT.HeaderText = "DISCOUNT %"
        Me.DISCOUNT.Name = "DISCOUNT"
        '
        'DISCOUNT_TYPE
        '
        Me.DISCOUNT_TYPE.HeaderText = "DISCOUNT TYPE"
        Me.DISCOUNT_TYPE.Name = "DISCOUNT_TYPE"
        '
        'SERVICE_CHARGE
        '
        Me.SERVICE_CHARGE.HeaderText = "SERVICE CHARGE"
        Me.SERVICE_CHARGE.Name = "SERVICE_CHARGE"
        '
        'VAT
        '
        Me.VAT.HeaderText = "VAT"
        Me.VAT.Name = "VAT"
        '
        'SALES_PERSON
        '
        Me.SALES_PERSON.HeaderText = "SALES PERSON"
        Me.SALES_PERSON.Name = "SALES_PERSON"
        '
        'SALES_DATE
        '
        Me.SALES_DATE.HeaderText = "SALES DATE"
        Me.SALES_DATE.Name = "SALES_DATE"
        '
        'INVOICE_NUMBER
        '
        Me.INVOICE_NUMBER.HeaderText = "INVOICE NUMBER"
        Me.INVOICE_NUMBER.Name = "INVOICE_NUMBER"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(257, 449)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 144
        Me.Label4.Text = "Remarks"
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.INVOICE_NUMBER, Me.SALES_DATE, Me.SALES_PERSON, Me.VAT, Me.SERVICE_CHARGE, Me.DISCOUNT_TYPE, Me.DISCOUNT, Me.DISCOUNT_AMOUNT, Me.TOTAL_AMOUNT, Me.AMOUNT_GIVEN, Me.GUEST_NUMBER, Me.MEAL_SAVED, Me.ENTRY_ON, Me.ENTRY_BY, Me.SALES_STATUS, Me.REMARKS})
        Me.DataGridView1.Location = New System.Drawing.Point(13, 53)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(735, 346)
        Me.DataGridView1.TabIndex = 133
        '
        'ButtonShow
        '
        Me.ButtonShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonShow.Location = New System.Drawing.Point(646, 17)
        Me.ButtonShow.Name = "ButtonShow"
        Me.ButtonShow.Size = New System.Drawing.Size(101, 23)
        Me.ButtonShow.TabIndex = 145
        Me.ButtonShow.Text = "Show"
        Me.ButtonShow.UseVisualStyleBackColor = True
        '
        'Hotel_Food_Sale_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 482)
        Me.Controls.Add(Me.ButtonShow)
        Me.Controls.Add(Me.TextBoxRemarks)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxSalesDate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.Controls.Add(Me.ButtonVoid)
        Me.Controls.Add(Me.DTPTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTPFrom)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "Hotel_Food_Sale_Edit"
        Me.Text = "Hotel_Food_Sale_Edit"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSalesDate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents ButtonVoid As System.Windows.Forms.Button
    Friend WithEvents DTPTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTPFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents REMARKS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALES_STATUS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_BY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_ON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MEAL_SAVED As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GUEST_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AMOUNT_GIVEN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TOTAL_AMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNT_AMOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DISCOUNT_TYPE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SERVICE_CHARGE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VAT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALES_PERSON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SALES_DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents INVOICE_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
End Class
