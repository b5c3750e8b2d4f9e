Partial Class Product
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControlProduct As System.Windows.Forms.TabControl
    Friend WithEvents Basic As System.Windows.Forms.TabPage
    Friend WithEvents ComboBoxSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSupplier As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSubGroup As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSubGroup As System.Windows.Forms.Label
    Friend WithEvents ComboBoxGroup As System.Windows.Forms.ComboBox
    Friend WithEvents LabelGroup As System.Windows.Forms.Label
    Friend WithEvents LabelProductList As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LabelManufacturingDate As System.Windows.Forms.Label
    Friend WithEvents TextBoxCalculatedPrice As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCalculatedCost As System.Windows.Forms.TextBox
    Friend WithEvents txtProductCode As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxActive As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSalesPrice As System.Windows.Forms.Label
    Friend WithEvents TextBoxSalesPrice As System.Windows.Forms.TextBox
    Friend WithEvents LabelProfit As System.Windows.Forms.Label
    Friend WithEvents TextBoxProfit As System.Windows.Forms.TextBox
    Friend WithEvents LabelVAT As System.Windows.Forms.Label
    Friend WithEvents TextBoxVAT As System.Windows.Forms.TextBox
    Friend WithEvents LabelUnitCost As System.Windows.Forms.Label
    Friend WithEvents TextBoxUnitCost As System.Windows.Forms.TextBox
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents TextBoxProductName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cboSalesUnit As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCode As System.Windows.Forms.Label
    Friend WithEvents LabelUnit As System.Windows.Forms.Label
    Friend WithEvents Details As System.Windows.Forms.TabPage
    Friend WithEvents DateTimePickerExpiryDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelWeight As System.Windows.Forms.Label
    Friend WithEvents TextBoxWeight As System.Windows.Forms.TextBox
    Friend WithEvents LabelHeight As System.Windows.Forms.Label
    Friend WithEvents TextBoxHeight As System.Windows.Forms.TextBox
    Friend WithEvents LabelWidth As System.Windows.Forms.Label
    Friend WithEvents TextBoxWidth As System.Windows.Forms.TextBox
    Friend WithEvents LabelLength As System.Windows.Forms.Label
    Friend WithEvents TextBoxLength As System.Windows.Forms.TextBox
    Friend WithEvents LabelValidity As System.Windows.Forms.Label
    Friend WithEvents TextBoxValidity As System.Windows.Forms.TextBox
    Friend WithEvents LabelWarranty As System.Windows.Forms.Label
    Friend WithEvents TextBoxWarranty As System.Windows.Forms.TextBox
    Friend WithEvents LabelModel As System.Windows.Forms.Label
    Friend WithEvents LabelOrigin As System.Windows.Forms.Label
    Friend WithEvents TextBoxOrigin As System.Windows.Forms.TextBox
    Friend WithEvents LabelManufacturer As System.Windows.Forms.Label
    Friend WithEvents TextBoxManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents LabelSerialNo As System.Windows.Forms.Label
    Friend WithEvents TextBoxSerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelExpireDate As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRemarks As System.Windows.Forms.TextBox
    Friend WithEvents LabelReOrder As System.Windows.Forms.Label
    Friend WithEvents TextBoxReorderLevel As System.Windows.Forms.TextBox
    Friend WithEvents LabelSavings As System.Windows.Forms.Label
    Friend WithEvents TextBoxMealSaving As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxColor As System.Windows.Forms.ComboBox
    Friend WithEvents LabelColor As System.Windows.Forms.Label
    ' The layout of this form was not in the source: every declared control is created and
    ' placed in one scrolling panel, grid columns in the grid that the code reads them from.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ComboBoxSize = New System.Windows.Forms.ComboBox()
        Me.LabelSize = New System.Windows.Forms.Label()
        Me.ComboBoxStyle = New System.Windows.Forms.ComboBox()
        Me.lblStyle = New System.Windows.Forms.Label()
        Me.ComboBoxBrand = New System.Windows.Forms.ComboBox()
        Me.LabelBrand = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.LabelCategory = New System.Windows.Forms.Label()
        Me.LabelRedLevel = New System.Windows.Forms.Label()
        Me.TextBoxRedLevel = New System.Windows.Forms.TextBox()
        Me.LabelGeneration = New System.Windows.Forms.Label()
        Me.TextBoxBatchNumber = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.USED_ITEM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.INGREDIENCE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UNIT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INGREDIENCE_UNIT_COST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QUANITY_USED = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureBoxProductIDBarcode = New System.Windows.Forms.PictureBox()
        Me.Item = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.GroupBoxBarcodePrint = New System.Windows.Forms.GroupBox()
        Me.CheckBoxVat = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPrice = New System.Windows.Forms.CheckBox()
        Me.CheckBoxColor = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSize = New System.Windows.Forms.CheckBox()
        Me.CheckBoxStyle = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSubGroup = New System.Windows.Forms.CheckBox()
        Me.CheckBoxGroup = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCompanyName = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLogo = New System.Windows.Forms.CheckBox()
        Me.ComboBoxY = New System.Windows.Forms.ComboBox()
        Me.ComboBoxX = New System.Windows.Forms.ComboBox()
        Me.ComboBoxColumns = New System.Windows.Forms.ComboBox()
        Me.ButtonBarcodePrint = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ButtonBarcodeOption = New System.Windows.Forms.Button()
        Me.CheckBoxModel = New CheckBox()
        Me.CheckBoxExpireDate = New CheckBox()
        Me.CheckBoxSerialNo = New CheckBox()
        Me.CheckBoxBrand = New CheckBox()
        Me.CheckBoxCategory = New CheckBox()
        Me.CheckBoxModelHead = New CheckBox()
        Me.CheckBoxExpireHead = New CheckBox()
        Me.CheckBoxSlNoHead = New CheckBox()
        Me.Label43 = New Label()
        Me.CheckBoxBrandHead = New CheckBox()
        Me.CheckBoxPriceHead = New CheckBox()
        Me.CheckBoxCategoryHead = New CheckBox()
        Me.CheckBoxColorHead = New CheckBox()
        Me.CheckBoxSizeHead = New CheckBox()
        Me.CheckBoxStyleHead = New CheckBox()
        Me.CheckBoxSubGroupHead = New CheckBox()
        Me.CheckBoxGroupHead = New CheckBox()
        Me.CheckBoxCode = New CheckBox()
        Me.Label45 = New Label()
        Me.TextBoxDiscountPercent = New TextBox()
        Me.TextBoxTotalDiscount = New TextBox()
        Me.LabelDiscount = New Label()
        Me.TextBoxDiscountAmount = New TextBox()
        Me.ComboBoxWeidth = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBoxSearchValue = New System.Windows.Forms.TextBox()
        Me.GroupBoxSearch = New System.Windows.Forms.GroupBox()
        Me.ComboBoxLogoHeight = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ComboBoxFontSize = New System.Windows.Forms.ComboBox()
        Me.CheckBoxUnit = New System.Windows.Forms.CheckBox()
        Me.CheckBoxUnitHead = New System.Windows.Forms.CheckBox()
        Me.LabelAuthor = New System.Windows.Forms.Label()
        Me.TextBoxAuthor = New System.Windows.Forms.TextBox()
        Me.LabelAuthorMessage = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.LabelRedLevelMessage = New System.Windows.Forms.Label()
        Me.TextBoxStock = New System.Windows.Forms.TextBox()
        Me.LabelStock = New System.Windows.Forms.Label()
        Me.ButtonUpdateStock = New System.Windows.Forms.Button()
        Me.LabelNameDisplay = New System.Windows.Forms.Label()
        Me.TextBoxProductNameDisplay = New System.Windows.Forms.TextBox()
        Me.ButtonShowAllProduct = New System.Windows.Forms.Button()
        Me.DateTimePickerManufacture = New System.Windows.Forms.DateTimePicker()
        Me.ComboBoxModel = New System.Windows.Forms.ComboBox()
        Me.LabelCostWithVat = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxMotherProduct = New System.Windows.Forms.TextBox()
        Me.TextBoxBeginingStock = New System.Windows.Forms.TextBox()
        Me.TextBoxProductPrice3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxProductQuantity3 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxProductPrice2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxProductQuantity2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxProductPrice1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxProductQuantity1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelClear = New System.Windows.Forms.Label()
        Me.LabelSelectImage = New System.Windows.Forms.Label()
        Me.PictureBoxInventory = New System.Windows.Forms.PictureBox()
        Me.TextBoxHotItemQuantity = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBoxHotItem = New System.Windows.Forms.CheckBox()
        Me.TextBoxMRPVATP = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBoxName = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVatable = New System.Windows.Forms.CheckBox()
        Me.TextBoxProductPrice6 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxProductQuantity6 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxProductPrice5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBoxProductQuantity5 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBoxProductPrice4 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxProductQuantity4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxBeginingStockSalesPrice = New System.Windows.Forms.TextBox()
        Me.TextBoxBeginingStockCostPrice = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxProductLabel = New System.Windows.Forms.TextBox()
        Me.Label34 = New Label()
        Me.ComboBoxProductDepartment = New ComboBox()
        Me.Label35 = New Label()
        Me.PRODUCT_CODE = New DataGridViewTextBoxColumn()
        Me.PRODUCT_NAME = New DataGridViewTextBoxColumn()
        Me.PRODUCT_NAME_DISPLAY = New DataGridViewTextBoxColumn()
        Me.PrintQty = New DataGridViewTextBoxColumn()
        Me.PRODUCT_UNIT_COST = New DataGridViewTextBoxColumn()
        Me.PRODUCT_SALES_PRICE = New DataGridViewTextBoxColumn()
        Me.PRODUCT_SALES_UNIT = New DataGridViewTextBoxColumn()
        Me.PRODUCT_STOCK_IN_HAND = New DataGridViewTextBoxColumn()
        Me.PRODUCT_SIZE = New DataGridViewTextBoxColumn()
        Me.PRODUCT_GROUP = New DataGridViewTextBoxColumn()
        Me.PRODUCT_SUB_GROUP = New DataGridViewTextBoxColumn()
        Me.PRODUCT_STYLE = New DataGridViewTextBoxColumn()
        Me.TabControlProduct = New System.Windows.Forms.TabControl()
        Me.Basic = New System.Windows.Forms.TabPage()
        Me.ComboBoxSupplier = New System.Windows.Forms.ComboBox()
        Me.LabelSupplier = New System.Windows.Forms.Label()
        Me.ComboBoxSubGroup = New System.Windows.Forms.ComboBox()
        Me.LabelSubGroup = New System.Windows.Forms.Label()
        Me.ComboBoxGroup = New System.Windows.Forms.ComboBox()
        Me.LabelGroup = New System.Windows.Forms.Label()
        Me.LabelProductList = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LabelManufacturingDate = New System.Windows.Forms.Label()
        Me.TextBoxCalculatedPrice = New System.Windows.Forms.TextBox()
        Me.TextBoxCalculatedCost = New System.Windows.Forms.TextBox()
        Me.txtProductCode = New System.Windows.Forms.TextBox()
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.LabelSalesPrice = New System.Windows.Forms.Label()
        Me.TextBoxSalesPrice = New System.Windows.Forms.TextBox()
        Me.LabelProfit = New System.Windows.Forms.Label()
        Me.TextBoxProfit = New System.Windows.Forms.TextBox()
        Me.LabelVAT = New System.Windows.Forms.Label()
        Me.TextBoxVAT = New System.Windows.Forms.TextBox()
        Me.LabelUnitCost = New System.Windows.Forms.Label()
        Me.TextBoxUnitCost = New System.Windows.Forms.TextBox()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.TextBoxProductName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cboSalesUnit = New System.Windows.Forms.ComboBox()
        Me.LabelCode = New System.Windows.Forms.Label()
        Me.LabelUnit = New System.Windows.Forms.Label()
        Me.Details = New System.Windows.Forms.TabPage()
        Me.DateTimePickerExpiryDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelWeight = New System.Windows.Forms.Label()
        Me.TextBoxWeight = New System.Windows.Forms.TextBox()
        Me.LabelHeight = New System.Windows.Forms.Label()
        Me.TextBoxHeight = New System.Windows.Forms.TextBox()
        Me.LabelWidth = New System.Windows.Forms.Label()
        Me.TextBoxWidth = New System.Windows.Forms.TextBox()
        Me.LabelLength = New System.Windows.Forms.Label()
        Me.TextBoxLength = New System.Windows.Forms.TextBox()
        Me.LabelValidity = New System.Windows.Forms.Label()
        Me.TextBoxValidity = New System.Windows.Forms.TextBox()
        Me.LabelWarranty = New System.Windows.Forms.Label()
        Me.TextBoxWarranty = New System.Windows.Forms.TextBox()
        Me.LabelModel = New System.Windows.Forms.Label()
        Me.LabelOrigin = New System.Windows.Forms.Label()
        Me.TextBoxOrigin = New System.Windows.Forms.TextBox()
        Me.LabelManufacturer = New System.Windows.Forms.Label()
        Me.TextBoxManufacturer = New System.Windows.Forms.TextBox()
        Me.LabelSerialNo = New System.Windows.Forms.Label()
        Me.TextBoxSerialNumber = New System.Windows.Forms.TextBox()
        Me.LabelExpireDate = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxRemarks = New System.Windows.Forms.TextBox()
        Me.LabelReOrder = New System.Windows.Forms.Label()
        Me.TextBoxReorderLevel = New System.Windows.Forms.TextBox()
        Me.LabelSavings = New System.Windows.Forms.Label()
        Me.TextBoxMealSaving = New System.Windows.Forms.TextBox()
        Me.ComboBoxColor = New System.Windows.Forms.ComboBox()
        Me.LabelColor = New System.Windows.Forms.Label()
        Me.PRODUCT_CATEGORY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_COLOR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_BRAND = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_MODEL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_EXPIRY_DATE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SERIAL_NUMBER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRODUCT_SUPPLIER = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProductDepartment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        Me.ComboBoxSize.Name = "ComboBoxSize"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSize)
        Me.LabelSize.Name = "LabelSize"
        Me.LabelSize.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSize)
        Me.ComboBoxStyle.Name = "ComboBoxStyle"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxStyle)
        Me.lblStyle.Name = "lblStyle"
        Me.lblStyle.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.lblStyle)
        Me.ComboBoxBrand.Name = "ComboBoxBrand"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxBrand)
        Me.LabelBrand.Name = "LabelBrand"
        Me.LabelBrand.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelBrand)
        Me.cboCategory.Name = "cboCategory"
        Me.LayoutPanel.Controls.Add(Me.cboCategory)
        Me.LabelCategory.Name = "LabelCategory"
        Me.LabelCategory.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCategory)
        Me.LabelRedLevel.Name = "LabelRedLevel"
        Me.LabelRedLevel.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelRedLevel)
        Me.TextBoxRedLevel.Name = "TextBoxRedLevel"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRedLevel)
        Me.LabelGeneration.Name = "LabelGeneration"
        Me.LabelGeneration.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelGeneration)
        Me.TextBoxBatchNumber.Name = "TextBoxBatchNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBatchNumber)
        Me.Label18.Name = "Label18"
        Me.Label18.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label18)
        Me.DataGridView2.Name = "DataGridView2"
        Me.LayoutPanel.Controls.Add(Me.DataGridView2)
        Me.USED_ITEM.Name = "USED_ITEM"
        Me.USED_ITEM.HeaderText = "USED ITEM"
        Me.DataGridView2.Columns.Add(Me.USED_ITEM)
        Me.INGREDIENCE.Name = "INGREDIENCE"
        Me.INGREDIENCE.HeaderText = "INGREDIENCE"
        Me.UNIT.Name = "UNIT"
        Me.UNIT.HeaderText = "UNIT"
        Me.INGREDIENCE_UNIT_COST.Name = "INGREDIENCE_UNIT_COST"
        Me.INGREDIENCE_UNIT_COST.HeaderText = "INGREDIENCE UNIT COST"
        Me.QUANITY_USED.Name = "QUANITY_USED"
        Me.QUANITY_USED.HeaderText = "QUANITY USED"
        Me.DataGridView2.Columns.Add(Me.QUANITY_USED)
        Me.PictureBoxProductIDBarcode.Name = "PictureBoxProductIDBarcode"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxProductIDBarcode)
        Me.Item.Name = "Item"
        Me.Item.HeaderText = "Item"
        Me.GroupBoxBarcodePrint.Name = "GroupBoxBarcodePrint"
        Me.GroupBoxBarcodePrint.Text = "Barcode Print"
        ' The label lines that the strip height counts (Tag 1) sit in this group.
        Me.GroupBoxBarcodePrint.Size = New System.Drawing.Size(340, 156)
        Me.LayoutPanel.Controls.Add(Me.GroupBoxBarcodePrint)
        Me.CheckBoxVat.Name = "CheckBoxVat"
        Me.CheckBoxVat.Text = "Vat"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxVat)
        Me.CheckBoxPrice.Name = "CheckBoxPrice"
        Me.CheckBoxPrice.Text = "Price"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPrice)
        Me.CheckBoxColor.Name = "CheckBoxColor"
        Me.CheckBoxColor.Text = "Color"
        Me.CheckBoxColor.Tag = "1"
        Me.CheckBoxColor.Location = New System.Drawing.Point(6, 72)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxColor)
        Me.CheckBoxSize.Name = "CheckBoxSize"
        Me.CheckBoxSize.Text = "Size"
        Me.CheckBoxSize.Tag = "1"
        Me.CheckBoxSize.Location = New System.Drawing.Point(226, 46)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxSize)
        Me.CheckBoxStyle.Name = "CheckBoxStyle"
        Me.CheckBoxStyle.Text = "Style"
        Me.CheckBoxStyle.Tag = "1"
        Me.CheckBoxStyle.Location = New System.Drawing.Point(116, 46)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxStyle)
        Me.CheckBoxSubGroup.Name = "CheckBoxSubGroup"
        Me.CheckBoxSubGroup.Text = "Sub Group"
        Me.CheckBoxSubGroup.Tag = "1"
        Me.CheckBoxSubGroup.Location = New System.Drawing.Point(6, 46)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxSubGroup)
        Me.CheckBoxGroup.Name = "CheckBoxGroup"
        Me.CheckBoxGroup.Text = "Group"
        Me.CheckBoxGroup.Tag = "1"
        Me.CheckBoxGroup.Location = New System.Drawing.Point(226, 20)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxGroup)
        Me.CheckBoxCompanyName.Name = "CheckBoxCompanyName"
        Me.CheckBoxCompanyName.Text = "Company Name"
        Me.CheckBoxCompanyName.Tag = "1"
        Me.CheckBoxCompanyName.Location = New System.Drawing.Point(6, 20)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxCompanyName)
        Me.CheckBoxLogo.Name = "CheckBoxLogo"
        Me.CheckBoxLogo.Text = "Logo"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxLogo)
        Me.ComboBoxY.Name = "ComboBoxY"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxY)
        Me.ComboBoxX.Name = "ComboBoxX"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxX)
        Me.ComboBoxColumns.Name = "ComboBoxColumns"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxColumns)
        Me.ButtonBarcodePrint.Name = "ButtonBarcodePrint"
        Me.ButtonBarcodePrint.Text = "Barcode Print"
        Me.LayoutPanel.Controls.Add(Me.ButtonBarcodePrint)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label41)
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxLogo)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label40)
        Me.Label39.Name = "Label39"
        Me.Label39.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label39)
        Me.ButtonBarcodeOption.Name = "ButtonBarcodeOption"
        Me.ButtonBarcodeOption.Text = "Barcode Option"
        Me.LayoutPanel.Controls.Add(Me.ButtonBarcodeOption)
        Me.CheckBoxModel.Name = "CheckBoxModel"
        Me.CheckBoxModel.Text = "Model"
        Me.CheckBoxModel.Tag = "1"
        Me.CheckBoxModel.Location = New System.Drawing.Point(116, 98)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxModel)
        Me.CheckBoxExpireDate.Name = "CheckBoxExpireDate"
        Me.CheckBoxExpireDate.Text = "Expire Date"
        Me.CheckBoxExpireDate.Tag = "1"
        Me.CheckBoxExpireDate.Location = New System.Drawing.Point(6, 124)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxExpireDate)
        Me.CheckBoxSerialNo.Name = "CheckBoxSerialNo"
        Me.CheckBoxSerialNo.Text = "Serial No"
        Me.CheckBoxSerialNo.Tag = "1"
        Me.CheckBoxSerialNo.Location = New System.Drawing.Point(226, 98)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxSerialNo)
        Me.CheckBoxBrand.Name = "CheckBoxBrand"
        Me.CheckBoxBrand.Text = "Brand"
        Me.CheckBoxBrand.Tag = "1"
        Me.CheckBoxBrand.Location = New System.Drawing.Point(6, 98)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxBrand)
        Me.CheckBoxCategory.Name = "CheckBoxCategory"
        Me.CheckBoxCategory.Text = "Category"
        Me.CheckBoxCategory.Tag = "1"
        Me.CheckBoxCategory.Location = New System.Drawing.Point(226, 72)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxCategory)
        Me.CheckBoxModelHead.Name = "CheckBoxModelHead"
        Me.CheckBoxModelHead.Text = "Model Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxModelHead)
        Me.CheckBoxExpireHead.Name = "CheckBoxExpireHead"
        Me.CheckBoxExpireHead.Text = "Expire Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxExpireHead)
        Me.CheckBoxSlNoHead.Name = "CheckBoxSlNoHead"
        Me.CheckBoxSlNoHead.Text = "Sl No Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSlNoHead)
        Me.Label43.Name = "Label43"
        Me.Label43.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label43)
        Me.CheckBoxBrandHead.Name = "CheckBoxBrandHead"
        Me.CheckBoxBrandHead.Text = "Brand Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxBrandHead)
        Me.CheckBoxPriceHead.Name = "CheckBoxPriceHead"
        Me.CheckBoxPriceHead.Text = "Price Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxPriceHead)
        Me.CheckBoxCategoryHead.Name = "CheckBoxCategoryHead"
        Me.CheckBoxCategoryHead.Text = "Category Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCategoryHead)
        Me.CheckBoxColorHead.Name = "CheckBoxColorHead"
        Me.CheckBoxColorHead.Text = "Color Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxColorHead)
        Me.CheckBoxSizeHead.Name = "CheckBoxSizeHead"
        Me.CheckBoxSizeHead.Text = "Size Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSizeHead)
        Me.CheckBoxStyleHead.Name = "CheckBoxStyleHead"
        Me.CheckBoxStyleHead.Text = "Style Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxStyleHead)
        Me.CheckBoxSubGroupHead.Name = "CheckBoxSubGroupHead"
        Me.CheckBoxSubGroupHead.Text = "Sub Group Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxSubGroupHead)
        Me.CheckBoxGroupHead.Name = "CheckBoxGroupHead"
        Me.CheckBoxGroupHead.Text = "Group Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxGroupHead)
        Me.CheckBoxCode.Name = "CheckBoxCode"
        Me.CheckBoxCode.Text = "Code"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxCode)
        Me.Label45.Name = "Label45"
        Me.Label45.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label45)
        Me.TextBoxDiscountPercent.Name = "TextBoxDiscountPercent"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountPercent)
        Me.TextBoxTotalDiscount.Name = "TextBoxTotalDiscount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxTotalDiscount)
        Me.LabelDiscount.Name = "LabelDiscount"
        Me.LabelDiscount.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDiscount)
        Me.TextBoxDiscountAmount.Name = "TextBoxDiscountAmount"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDiscountAmount)
        Me.ComboBoxWeidth.Name = "ComboBoxWeidth"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxWeidth)
        Me.Label47.Name = "Label47"
        Me.Label47.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label47)
        Me.TextBoxSearchValue.Name = "TextBoxSearchValue"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSearchValue)
        Me.GroupBoxSearch.Name = "GroupBoxSearch"
        Me.GroupBoxSearch.Text = "Search"
        Me.LayoutPanel.Controls.Add(Me.GroupBoxSearch)
        Me.ComboBoxLogoHeight.Name = "ComboBoxLogoHeight"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxLogoHeight)
        Me.Label48.Name = "Label48"
        Me.Label48.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label48)
        Me.Label50.Name = "Label50"
        Me.Label50.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label50)
        Me.Label49.Name = "Label49"
        Me.Label49.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label49)
        Me.Label42.Name = "Label42"
        Me.Label42.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label42)
        Me.Label52.Name = "Label52"
        Me.Label52.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label52)
        Me.Label51.Name = "Label51"
        Me.Label51.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label51)
        Me.Label53.Name = "Label53"
        Me.Label53.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label53)
        Me.ComboBoxFontSize.Name = "ComboBoxFontSize"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxFontSize)
        Me.CheckBoxUnit.Name = "CheckBoxUnit"
        Me.CheckBoxUnit.Text = "Unit"
        Me.CheckBoxUnit.Tag = "1"
        Me.CheckBoxUnit.Location = New System.Drawing.Point(116, 72)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxUnit)
        Me.CheckBoxUnitHead.Name = "CheckBoxUnitHead"
        Me.CheckBoxUnitHead.Text = "Unit Head"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxUnitHead)
        Me.LabelAuthor.Name = "LabelAuthor"
        Me.LabelAuthor.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelAuthor)
        Me.TextBoxAuthor.Name = "TextBoxAuthor"
        Me.LayoutPanel.Controls.Add(Me.TextBoxAuthor)
        Me.LabelAuthorMessage.Name = "LabelAuthorMessage"
        Me.LabelAuthorMessage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelAuthorMessage)
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Data Grid View Text Box Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Grid View Text Box Column2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Grid View Text Box Column3"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Grid View Text Box Column4"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Data Grid View Text Box Column5"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Data Grid View Text Box Column6"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Data Grid View Text Box Column7"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Data Grid View Text Box Column8"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Data Grid View Text Box Column9"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Data Grid View Text Box Column10"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Data Grid View Text Box Column11"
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
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = "Data Grid View Text Box Column21"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = "Data Grid View Text Box Column22"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = "Data Grid View Text Box Column23"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = "Data Grid View Text Box Column24"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = "Data Grid View Text Box Column25"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.HeaderText = "Data Grid View Text Box Column26"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.HeaderText = "Data Grid View Text Box Column27"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.HeaderText = "Data Grid View Text Box Column28"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.HeaderText = "Data Grid View Text Box Column29"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.HeaderText = "Data Grid View Text Box Column30"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.HeaderText = "Data Grid View Text Box Column31"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.HeaderText = "Data Grid View Text Box Column32"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.HeaderText = "Data Grid View Text Box Column33"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.HeaderText = "Data Grid View Text Box Column34"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.HeaderText = "Data Grid View Text Box Column35"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.HeaderText = "Data Grid View Text Box Column36"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.HeaderText = "Data Grid View Text Box Column37"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.HeaderText = "Data Grid View Text Box Column38"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.HeaderText = "Data Grid View Text Box Column39"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.HeaderText = "Data Grid View Text Box Column40"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.HeaderText = "Data Grid View Text Box Column41"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.HeaderText = "Data Grid View Text Box Column42"
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.LayoutPanel.Controls.Add(Me.TextBoxDescription)
        Me.LabelRedLevelMessage.Name = "LabelRedLevelMessage"
        Me.LabelRedLevelMessage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelRedLevelMessage)
        Me.TextBoxStock.Name = "TextBoxStock"
        Me.LayoutPanel.Controls.Add(Me.TextBoxStock)
        Me.LabelStock.Name = "LabelStock"
        Me.LabelStock.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelStock)
        Me.ButtonUpdateStock.Name = "ButtonUpdateStock"
        Me.ButtonUpdateStock.Text = "Update Stock"
        Me.LayoutPanel.Controls.Add(Me.ButtonUpdateStock)
        Me.LabelNameDisplay.Name = "LabelNameDisplay"
        Me.LabelNameDisplay.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelNameDisplay)
        Me.TextBoxProductNameDisplay.Name = "TextBoxProductNameDisplay"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductNameDisplay)
        Me.ButtonShowAllProduct.Name = "ButtonShowAllProduct"
        Me.ButtonShowAllProduct.Text = "Show All Product"
        Me.LayoutPanel.Controls.Add(Me.ButtonShowAllProduct)
        Me.DateTimePickerManufacture.Name = "DateTimePickerManufacture"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerManufacture)
        Me.ComboBoxModel.Name = "ComboBoxModel"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxModel)
        Me.LabelCostWithVat.Name = "LabelCostWithVat"
        Me.LabelCostWithVat.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCostWithVat)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label1)
        Me.TextBoxMotherProduct.Name = "TextBoxMotherProduct"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMotherProduct)
        Me.TextBoxBeginingStock.Name = "TextBoxBeginingStock"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBeginingStock)
        Me.TextBoxProductPrice3.Name = "TextBoxProductPrice3"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductPrice3)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label7)
        Me.TextBoxProductQuantity3.Name = "TextBoxProductQuantity3"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductQuantity3)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label8)
        Me.TextBoxProductPrice2.Name = "TextBoxProductPrice2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductPrice2)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label5)
        Me.TextBoxProductQuantity2.Name = "TextBoxProductQuantity2"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductQuantity2)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label6)
        Me.TextBoxProductPrice1.Name = "TextBoxProductPrice1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductPrice1)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label4)
        Me.TextBoxProductQuantity1.Name = "TextBoxProductQuantity1"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductQuantity1)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label3)
        Me.LabelClear.Name = "LabelClear"
        Me.LabelClear.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelClear)
        Me.LabelSelectImage.Name = "LabelSelectImage"
        Me.LabelSelectImage.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSelectImage)
        Me.PictureBoxInventory.Name = "PictureBoxInventory"
        Me.LayoutPanel.Controls.Add(Me.PictureBoxInventory)
        Me.TextBoxHotItemQuantity.Name = "TextBoxHotItemQuantity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHotItemQuantity)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label9)
        Me.CheckBoxHotItem.Name = "CheckBoxHotItem"
        Me.CheckBoxHotItem.Text = "Hot Item"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxHotItem)
        Me.TextBoxMRPVATP.Name = "TextBoxMRPVATP"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMRPVATP)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label10)
        Me.CheckBoxName.Name = "CheckBoxName"
        Me.CheckBoxName.Text = "Name"
        Me.CheckBoxName.Tag = "1"
        Me.CheckBoxName.Location = New System.Drawing.Point(116, 20)
        Me.GroupBoxBarcodePrint.Controls.Add(Me.CheckBoxName)
        Me.CheckBoxVatable.Name = "CheckBoxVatable"
        Me.CheckBoxVatable.Text = "Vatable"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxVatable)
        Me.TextBoxProductPrice6.Name = "TextBoxProductPrice6"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductPrice6)
        Me.Label20.Name = "Label20"
        Me.Label20.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label20)
        Me.TextBoxProductQuantity6.Name = "TextBoxProductQuantity6"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductQuantity6)
        Me.Label21.Name = "Label21"
        Me.Label21.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label21)
        Me.TextBoxProductPrice5.Name = "TextBoxProductPrice5"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductPrice5)
        Me.Label17.Name = "Label17"
        Me.Label17.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label17)
        Me.TextBoxProductQuantity5.Name = "TextBoxProductQuantity5"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductQuantity5)
        Me.Label19.Name = "Label19"
        Me.Label19.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label19)
        Me.TextBoxProductPrice4.Name = "TextBoxProductPrice4"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductPrice4)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label13)
        Me.TextBoxProductQuantity4.Name = "TextBoxProductQuantity4"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductQuantity4)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label15)
        Me.Label30.Name = "Label30"
        Me.Label30.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label30)
        Me.Label29.Name = "Label29"
        Me.Label29.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label29)
        Me.Label28.Name = "Label28"
        Me.Label28.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label28)
        Me.Label27.Name = "Label27"
        Me.Label27.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label27)
        Me.Label26.Name = "Label26"
        Me.Label26.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label26)
        Me.Label25.Name = "Label25"
        Me.Label25.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label25)
        Me.Label24.Name = "Label24"
        Me.Label24.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label24)
        Me.Label23.Name = "Label23"
        Me.Label23.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label23)
        Me.Label22.Name = "Label22"
        Me.Label22.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label22)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label32)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label12)
        Me.TextBoxBeginingStockSalesPrice.Name = "TextBoxBeginingStockSalesPrice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBeginingStockSalesPrice)
        Me.TextBoxBeginingStockCostPrice.Name = "TextBoxBeginingStockCostPrice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxBeginingStockCostPrice)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label33)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label2)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label31)
        Me.TextBoxProductLabel.Name = "TextBoxProductLabel"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductLabel)
        Me.Label34.Name = "Label34"
        Me.Label34.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label34)
        Me.ComboBoxProductDepartment.Name = "ComboBoxProductDepartment"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxProductDepartment)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label35)
        Me.PRODUCT_CODE.Name = "PRODUCT_CODE"
        Me.PRODUCT_CODE.HeaderText = "PRODUCT CODE"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_CODE)
        Me.PRODUCT_NAME.Name = "PRODUCT_NAME"
        Me.PRODUCT_NAME.HeaderText = "PRODUCT NAME"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_NAME)
        Me.PRODUCT_NAME_DISPLAY.Name = "PRODUCT_NAME_DISPLAY"
        Me.PRODUCT_NAME_DISPLAY.HeaderText = "PRODUCT NAME DISPLAY"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_NAME_DISPLAY)
        Me.PrintQty.Name = "PrintQty"
        Me.PrintQty.HeaderText = "Print Qty"
        Me.DataGridView1.Columns.Add(Me.PrintQty)
        Me.PRODUCT_UNIT_COST.Name = "PRODUCT_UNIT_COST"
        Me.PRODUCT_UNIT_COST.HeaderText = "PRODUCT UNIT COST"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_UNIT_COST)
        Me.PRODUCT_SALES_PRICE.Name = "PRODUCT_SALES_PRICE"
        Me.PRODUCT_SALES_PRICE.HeaderText = "PRODUCT SALES PRICE"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SALES_PRICE)
        Me.PRODUCT_SALES_UNIT.Name = "PRODUCT_SALES_UNIT"
        Me.PRODUCT_SALES_UNIT.HeaderText = "PRODUCT SALES UNIT"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SALES_UNIT)
        Me.PRODUCT_STOCK_IN_HAND.Name = "PRODUCT_STOCK_IN_HAND"
        Me.PRODUCT_STOCK_IN_HAND.HeaderText = "PRODUCT STOCK IN HAND"
        Me.PRODUCT_SIZE.Name = "PRODUCT_SIZE"
        Me.PRODUCT_SIZE.HeaderText = "PRODUCT SIZE"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SIZE)
        Me.PRODUCT_GROUP.Name = "PRODUCT_GROUP"
        Me.PRODUCT_GROUP.HeaderText = "PRODUCT GROUP"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_GROUP)
        Me.PRODUCT_SUB_GROUP.Name = "PRODUCT_SUB_GROUP"
        Me.PRODUCT_SUB_GROUP.HeaderText = "PRODUCT SUB GROUP"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SUB_GROUP)
        Me.PRODUCT_STYLE.Name = "PRODUCT_STYLE"
        Me.PRODUCT_STYLE.HeaderText = "PRODUCT STYLE"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_STYLE)
        Me.TabControlProduct.Name = "TabControlProduct"
        Me.LayoutPanel.Controls.Add(Me.TabControlProduct)
        Me.Basic.Name = "Basic"
        Me.Basic.Text = "Basic"
        Me.TabControlProduct.Controls.Add(Me.Basic)
        Me.ComboBoxSupplier.Name = "ComboBoxSupplier"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSupplier)
        Me.LabelSupplier.Name = "LabelSupplier"
        Me.LabelSupplier.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSupplier)
        Me.ComboBoxSubGroup.Name = "ComboBoxSubGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxSubGroup)
        Me.LabelSubGroup.Name = "LabelSubGroup"
        Me.LabelSubGroup.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSubGroup)
        Me.ComboBoxGroup.Name = "ComboBoxGroup"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxGroup)
        Me.LabelGroup.Name = "LabelGroup"
        Me.LabelGroup.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelGroup)
        Me.LabelProductList.Name = "LabelProductList"
        Me.LabelProductList.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProductList)
        Me.Label16.Name = "Label16"
        Me.Label16.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label16)
        Me.LabelManufacturingDate.Name = "LabelManufacturingDate"
        Me.LabelManufacturingDate.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelManufacturingDate)
        Me.TextBoxCalculatedPrice.Name = "TextBoxCalculatedPrice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCalculatedPrice)
        Me.TextBoxCalculatedCost.Name = "TextBoxCalculatedCost"
        Me.LayoutPanel.Controls.Add(Me.TextBoxCalculatedCost)
        Me.txtProductCode.Name = "txtProductCode"
        Me.LayoutPanel.Controls.Add(Me.txtProductCode)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.Text = "Active"
        Me.LayoutPanel.Controls.Add(Me.CheckBoxActive)
        Me.LabelSalesPrice.Name = "LabelSalesPrice"
        Me.LabelSalesPrice.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSalesPrice)
        Me.TextBoxSalesPrice.Name = "TextBoxSalesPrice"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSalesPrice)
        Me.LabelProfit.Name = "LabelProfit"
        Me.LabelProfit.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelProfit)
        Me.TextBoxProfit.Name = "TextBoxProfit"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProfit)
        Me.LabelVAT.Name = "LabelVAT"
        Me.LabelVAT.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelVAT)
        Me.TextBoxVAT.Name = "TextBoxVAT"
        Me.LayoutPanel.Controls.Add(Me.TextBoxVAT)
        Me.LabelUnitCost.Name = "LabelUnitCost"
        Me.LabelUnitCost.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUnitCost)
        Me.TextBoxUnitCost.Name = "TextBoxUnitCost"
        Me.LayoutPanel.Controls.Add(Me.TextBoxUnitCost)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelDescription)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelName)
        Me.TextBoxProductName.Name = "TextBoxProductName"
        Me.LayoutPanel.Controls.Add(Me.TextBoxProductName)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label14)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.LayoutPanel.Controls.Add(Me.DataGridView1)
        Me.cboSalesUnit.Name = "cboSalesUnit"
        Me.LayoutPanel.Controls.Add(Me.cboSalesUnit)
        Me.LabelCode.Name = "LabelCode"
        Me.LabelCode.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelCode)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelUnit)
        Me.Details.Name = "Details"
        Me.Details.Text = "Details"
        Me.TabControlProduct.Controls.Add(Me.Details)
        Me.DateTimePickerExpiryDate.Name = "DateTimePickerExpiryDate"
        Me.LayoutPanel.Controls.Add(Me.DateTimePickerExpiryDate)
        Me.LabelWeight.Name = "LabelWeight"
        Me.LabelWeight.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelWeight)
        Me.TextBoxWeight.Name = "TextBoxWeight"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWeight)
        Me.LabelHeight.Name = "LabelHeight"
        Me.LabelHeight.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelHeight)
        Me.TextBoxHeight.Name = "TextBoxHeight"
        Me.LayoutPanel.Controls.Add(Me.TextBoxHeight)
        Me.LabelWidth.Name = "LabelWidth"
        Me.LabelWidth.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelWidth)
        Me.TextBoxWidth.Name = "TextBoxWidth"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWidth)
        Me.LabelLength.Name = "LabelLength"
        Me.LabelLength.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelLength)
        Me.TextBoxLength.Name = "TextBoxLength"
        Me.LayoutPanel.Controls.Add(Me.TextBoxLength)
        Me.LabelValidity.Name = "LabelValidity"
        Me.LabelValidity.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelValidity)
        Me.TextBoxValidity.Name = "TextBoxValidity"
        Me.LayoutPanel.Controls.Add(Me.TextBoxValidity)
        Me.LabelWarranty.Name = "LabelWarranty"
        Me.LabelWarranty.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelWarranty)
        Me.TextBoxWarranty.Name = "TextBoxWarranty"
        Me.LayoutPanel.Controls.Add(Me.TextBoxWarranty)
        Me.LabelModel.Name = "LabelModel"
        Me.LabelModel.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelModel)
        Me.LabelOrigin.Name = "LabelOrigin"
        Me.LabelOrigin.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelOrigin)
        Me.TextBoxOrigin.Name = "TextBoxOrigin"
        Me.LayoutPanel.Controls.Add(Me.TextBoxOrigin)
        Me.LabelManufacturer.Name = "LabelManufacturer"
        Me.LabelManufacturer.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelManufacturer)
        Me.TextBoxManufacturer.Name = "TextBoxManufacturer"
        Me.LayoutPanel.Controls.Add(Me.TextBoxManufacturer)
        Me.LabelSerialNo.Name = "LabelSerialNo"
        Me.LabelSerialNo.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSerialNo)
        Me.TextBoxSerialNumber.Name = "TextBoxSerialNumber"
        Me.LayoutPanel.Controls.Add(Me.TextBoxSerialNumber)
        Me.LabelExpireDate.Name = "LabelExpireDate"
        Me.LabelExpireDate.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelExpireDate)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "btn Save"
        Me.LayoutPanel.Controls.Add(Me.btnSave)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.Label11)
        Me.TextBoxRemarks.Name = "TextBoxRemarks"
        Me.LayoutPanel.Controls.Add(Me.TextBoxRemarks)
        Me.LabelReOrder.Name = "LabelReOrder"
        Me.LabelReOrder.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelReOrder)
        Me.TextBoxReorderLevel.Name = "TextBoxReorderLevel"
        Me.LayoutPanel.Controls.Add(Me.TextBoxReorderLevel)
        Me.LabelSavings.Name = "LabelSavings"
        Me.LabelSavings.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelSavings)
        Me.TextBoxMealSaving.Name = "TextBoxMealSaving"
        Me.LayoutPanel.Controls.Add(Me.TextBoxMealSaving)
        Me.ComboBoxColor.Name = "ComboBoxColor"
        Me.LayoutPanel.Controls.Add(Me.ComboBoxColor)
        Me.LabelColor.Name = "LabelColor"
        Me.LabelColor.AutoSize = True
        Me.LayoutPanel.Controls.Add(Me.LabelColor)
        Me.PRODUCT_CATEGORY.Name = "PRODUCT_CATEGORY"
        Me.PRODUCT_CATEGORY.HeaderText = "PRODUCT CATEGORY"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_CATEGORY)
        Me.PRODUCT_COLOR.Name = "PRODUCT_COLOR"
        Me.PRODUCT_COLOR.HeaderText = "PRODUCT COLOR"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_COLOR)
        Me.PRODUCT_BRAND.Name = "PRODUCT_BRAND"
        Me.PRODUCT_BRAND.HeaderText = "PRODUCT BRAND"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_BRAND)
        Me.PRODUCT_MODEL.Name = "PRODUCT_MODEL"
        Me.PRODUCT_MODEL.HeaderText = "PRODUCT MODEL"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_MODEL)
        Me.PRODUCT_EXPIRY_DATE.Name = "PRODUCT_EXPIRY_DATE"
        Me.PRODUCT_EXPIRY_DATE.HeaderText = "PRODUCT EXPIRY DATE"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_EXPIRY_DATE)
        Me.PRODUCT_SERIAL_NUMBER.Name = "PRODUCT_SERIAL_NUMBER"
        Me.PRODUCT_SERIAL_NUMBER.HeaderText = "PRODUCT SERIAL NUMBER"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SERIAL_NUMBER)
        Me.PRODUCT_SUPPLIER.Name = "PRODUCT_SUPPLIER"
        Me.PRODUCT_SUPPLIER.HeaderText = "PRODUCT SUPPLIER"
        Me.DataGridView1.Columns.Add(Me.PRODUCT_SUPPLIER)
        Me.ProductDepartment.Name = "ProductDepartment"
        Me.ProductDepartment.HeaderText = "Product Department"
        Me.DataGridView1.Columns.Add(Me.ProductDepartment)
        Me.LayoutPanel.AutoScroll = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.Controls.Add(Me.LayoutPanel)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "Product"
        Me.Text = "Product"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
End Class
