Partial Class StockOutProductWastage
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBoxShowCompany As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxCostPrice As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerExpireDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxInvNo As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePickerReceiveDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBoxBatch As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PRODUCT_CODE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_NAME As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents STOCK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_UNIT_COST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_SALES_PRICE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_GROUP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_SUB_GROUP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_SUPPLIER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_SIZE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_COLOR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PRODUCT_STYLE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonStock As System.Windows.Forms.Button
    Friend WithEvents ButtonAdjustRemainItem As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSupplier As System.Windows.Forms.Label
    Friend WithEvents ButtonInvoiceNumber As System.Windows.Forms.Button
    Friend WithEvents TextBoxInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLoadRecord As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ITEM_CODE1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CHALLAN_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SUPPLIER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RETURN_DATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BatchNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QUANTITY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ITEM_PRICE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ORDER_REF_NUMBER As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RETURN_BY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents REMARKS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_BY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENTRY_ON As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CostPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiveDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpireDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReceiveSupplier As DataGridViewTextBoxColumn
    Friend WithEvents ReceiveInvoice As DataGridViewTextBoxColumn

    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBoxShowCompany = New System.Windows.Forms.CheckBox()
        Me.TextBoxCostPrice = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePickerExpireDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxInvNo = New System.Windows.Forms.TextBox()
        Me.DateTimePickerReceiveDate = New System.Windows.Forms.DateTimePicker()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxBatch = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PRODUCT_CODE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_NAME = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.STOCK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_UNIT_COST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SALES_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_GROUP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SUB_GROUP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SUPPLIER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SIZE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_COLOR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_STYLE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonStock = New System.Windows.Forms.Button()
        Me.ButtonAdjustRemainItem = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxSupplier = New System.Windows.Forms.ComboBox()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        Me.ButtonInvoiceNumber = New System.Windows.Forms.Button()
        Me.TextBoxInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.ButtonLoadRecord = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITEM_CODE1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CHALLAN_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SUPPLIER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BatchNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QUANTITY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ITEM_PRICE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ORDER_REF_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RETURN_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.REMARKS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_BY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENTRY_ON = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CostPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpireDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReceiveSupplier = New DataGridViewTextBoxColumn()
        Me.ReceiveInvoice = New DataGridViewTextBoxColumn()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Data Grid View Text Box Column12"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Data Grid View Text Box Column13"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = "Data Grid View Text Box Column14"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Data Grid View Text Box Column15"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Data Grid View Text Box Column16"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Data Grid View Text Box Column17"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = "Data Grid View Text Box Column18"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Data Grid View Text Box Column19"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = "Data Grid View Text Box Column20"
        Me.CheckBoxShowCompany.Name = "CheckBoxShowCompany"
        Me.CheckBoxShowCompany.Text = "Show Company"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxShowCompany)
        Me.TextBoxCostPrice.Name = "TextBoxCostPrice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCostPrice)
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.DateTimePickerExpireDate.Name = "DateTimePickerExpireDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerExpireDate)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxInvNo.Name = "TextBoxInvNo"
        Me.LayoutPanel.Controls.Add(Me.TextBoxInvNo)
        Me.DateTimePickerReceiveDate.Name = "DateTimePickerReceiveDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerReceiveDate)
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data Grid View Text Box Column24"
        Me.TextBoxBatch.Name = "TextBoxBatch"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBatch)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.PRODUCT_CODE.Name = "PRODUCT_CODE"
        Me.PRODUCT_CODE.HeaderText = "PRODUCT CODE"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_CODE)
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.HeaderText = "PRODUCT NAME"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_NAME)
        Me.STOCK.Name = "STOCK"
        Me.STOCK.HeaderText = "STOCK"
        Me.DataGridView1.Columns.Add(Me.STOCK)
        Me.PRODUCT_UNIT_COST.Name = "PRODUCT_UNIT_COST"
        Me.PRODUCT_UNIT_COST.HeaderText = "PRODUCT UNIT COST"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_UNIT_COST)
        Me.PRODUCT_SALES_PRICE.Name = "PRODUCT_SALES_PRICE"
        Me.PRODUCT_SALES_PRICE.HeaderText = "PRODUCT SALES PRICE"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SALES_PRICE)
        Me.PRODUCT_GROUP.Name = "PRODUCT_GROUP"
        Me.PRODUCT_GROUP.HeaderText = "PRODUCT GROUP"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_GROUP)
        Me.PRODUCT_SUB_GROUP.Name = "PRODUCT_SUB_GROUP"
        Me.PRODUCT_SUB_GROUP.HeaderText = "PRODUCT SUB GROUP"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SUB_GROUP)
        Me.PRODUCT_SUPPLIER.Name = "PRODUCT_SUPPLIER"
        Me.PRODUCT_SUPPLIER.HeaderText = "PRODUCT SUPPLIER"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SUPPLIER)
        Me.PRODUCT_SIZE.Name = "PRODUCT_SIZE"
        Me.PRODUCT_SIZE.HeaderText = "PRODUCT SIZE"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SIZE)
        Me.PRODUCT_COLOR.Name = "PRODUCT_COLOR"
        Me.PRODUCT_COLOR.HeaderText = "PRODUCT COLOR"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_COLOR)
        Me.PRODUCT_STYLE.Name = "PRODUCT_STYLE"
        Me.PRODUCT_STYLE.HeaderText = "PRODUCT STYLE"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_STYLE)
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Grid View Text Box Column25"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Data Grid View Text Box Column26"
        Me.ButtonStock.Name = "ButtonStock"
        Me.ButtonStock.Text = "Stock"
        Me.LayoutPanel.Controls.Add(Me.ButtonStock)
        Me.ButtonAdjustRemainItem.Name = "ButtonAdjustRemainItem"
        Me.ButtonAdjustRemainItem.Text = "Adjust Remain Item"
        Me.LayoutPanel.Controls.Add(Me.ButtonAdjustRemainItem)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.ComboBoxSupplier.Name = "ComboBoxSupplier"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSupplier)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSupplier)
        Me.ButtonInvoiceNumber.Name = "ButtonInvoiceNumber"
        Me.ButtonInvoiceNumber.Text = "Invoice Number"
        Me.LayoutPanel.Controls.Add(Me.ButtonInvoiceNumber)
        Me.TextBoxInvoiceNumber.Name = "TextBoxInvoiceNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxInvoiceNumber)
        Me.ButtonLoadRecord.Name = "ButtonLoadRecord"
        Me.ButtonLoadRecord.Text = "Load Record"
        Me.LayoutPanel.Controls.Add(Me.ButtonLoadRecord)
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Data Grid View Text Box Column27"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Data Grid View Text Box Column28"
        Me.ITEM_CODE1.Name = "ITEM_CODE1"
        Me.ITEM_CODE1.HeaderText = "ITEM CODE1"
        Me.DataGridView1.Columns.Add(Me.ITEM_CODE1)
        Me.CHALLAN_NUMBER.Name = "CHALLAN_NUMBER"
        Me.CHALLAN_NUMBER.HeaderText = "CHALLAN NUMBER"
        Me.DataGridView1.Columns.Add(Me.CHALLAN_NUMBER)
        Me.SUPPLIER.Name = "SUPPLIER"
        Me.SUPPLIER.HeaderText = "SUPPLIER"
        Me.DataGridView1.Columns.Add(Me.SUPPLIER)
        Me.RETURN_DATE.Name = "RETURN_DATE"
        Me.RETURN_DATE.HeaderText = "RETURN DATE"
        Me.DataGridView1.Columns.Add(Me.RETURN_DATE)
        Me.BatchNo.Name = "BatchNo"
        Me.BatchNo.HeaderText = "Batch No"
        Me.DataGridView1.Columns.Add(Me.BatchNo)
        Me.QUANTITY.Name = "QUANTITY"
        Me.QUANTITY.HeaderText = "QUANTITY"
        Me.DataGridView1.Columns.Add(Me.QUANTITY)
        Me.ITEM_PRICE.Name = "ITEM_PRICE"
        Me.ITEM_PRICE.HeaderText = "ITEM PRICE"
        Me.DataGridView1.Columns.Add(Me.ITEM_PRICE)
        Me.ORDER_REF_NUMBER.Name = "ORDER_REF_NUMBER"
        Me.ORDER_REF_NUMBER.HeaderText = "ORDER REF NUMBER"
        Me.DataGridView1.Columns.Add(Me.ORDER_REF_NUMBER)
        Me.RETURN_BY.Name = "RETURN_BY"
        Me.RETURN_BY.HeaderText = "RETURN BY"
        Me.DataGridView1.Columns.Add(Me.RETURN_BY)
        Me.REMARKS.Name = "REMARKS"
        Me.REMARKS.HeaderText = "REMARKS"
        Me.DataGridView1.Columns.Add(Me.REMARKS)
        Me.ENTRY_BY.Name = "ENTRY_BY"
        Me.ENTRY_BY.HeaderText = "ENTRY BY"
        Me.DataGridView1.Columns.Add(Me.ENTRY_BY)
        Me.ENTRY_ON.Name = "ENTRY_ON"
        Me.ENTRY_ON.HeaderText = "ENTRY ON"
        Me.DataGridView1.Columns.Add(Me.ENTRY_ON)
        Me.UnitCost.Name = "UnitCost"
        Me.UnitCost.HeaderText = "Unit Cost"
        Me.DataGridView1.Columns.Add(Me.UnitCost)
        Me.CostPrice.Name = "CostPrice"
        Me.CostPrice.HeaderText = "Cost Price"
        Me.DataGridView1.Columns.Add(Me.CostPrice)
        Me.TotalCost.Name = "TotalCost"
        Me.TotalCost.HeaderText = "Total Cost"
        Me.DataGridView1.Columns.Add(Me.TotalCost)
        Me.ReceiveDate.Name = "ReceiveDate"
        Me.ReceiveDate.HeaderText = "Receive Date"
        Me.DataGridView1.Columns.Add(Me.ReceiveDate)
        Me.ExpireDate.Name = "ExpireDate"
        Me.ExpireDate.HeaderText = "Expire Date"
        Me.DataGridView1.Columns.Add(Me.ExpireDate)
        Me.ReceiveSupplier.Name = "ReceiveSupplier"
        Me.ReceiveSupplier.HeaderText = "Receive Supplier"
        Me.DataGridView1.Columns.Add(Me.ReceiveSupplier)
        Me.ReceiveInvoice.Name = "ReceiveInvoice"
        Me.ReceiveInvoice.HeaderText = "Receive Invoice"
        Me.DataGridView1.Columns.Add(Me.ReceiveInvoice)
        Me.DataGridView1.Name = "DataGridView1"
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "StockOutProductWastage"
        Me.Text = "Stock Out Product Wastage"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
